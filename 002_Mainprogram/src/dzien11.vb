''' <summary>
''' Day 11 of the course: the eye exercise, then task 1 (dzien1_zadanie1) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien11
    Inherits dzien_baza

    Public dzien11_zadanie1 As New dzien1_zadanie1
    Public dzien11_zadanie2 As New dzien1_zadanie2_nw
    Public dzien11_zadanie3 As New dzien1_zadanie4_nw
    Public dzien11_zadanie4 As New cwiczenie_RozsypaneSlowa
    Public dzien11_zadanie5 As New dzien1_zadanie5
    Public dzien11_zadanie6 As New cwiczenie6_literyWdwuchWierszach_nw
    Public dzien11_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien11_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien11_zadanie2, Sub() dzien11_zadanie2.Start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien11_zadanie3, Sub() dzien11_zadanie3.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien11_zadanie4, Sub() dzien11_zadanie4.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien11_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien11_zadanie6, Sub() dzien11_zadanie6.Start(poziom, True)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien11_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien11_zadanie8))
    End Sub
End Class
