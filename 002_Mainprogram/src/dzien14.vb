''' <summary>
''' Day 14 of the course: the eye exercise, then task 1 (dzien5_podobienstwa) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien14
    Inherits dzien_baza

    Public dzien14_zadanie1 As New dzien5_podobienstwa
    Public dzien14_zadanie2 As New cwiczenie_RozsypaneSlowa
    Public dzien14_zadanie3 As New dzien1_zadanie4_nw
    Public dzien14_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien14_zadanie5 As New dzien1_zadanie5
    Public dzien14_zadanie6 As New cwiczenie6_literyWdwuchWierszach_nw
    Public dzien14_zadanie7 As New dzien2_szukanieslow
    Public dzien14_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien14_zadanie2, Sub() dzien14_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien14_zadanie3, Sub() dzien14_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien14_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien14_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien14_zadanie6, Sub() dzien14_zadanie6.Start(poziom, True)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien14_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien14_zadanie8))
    End Sub
End Class
