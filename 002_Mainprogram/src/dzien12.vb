''' <summary>
''' Day 12 of the course: the eye exercise, then task 1 (segregacja) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien12
    Inherits dzien_baza

    Public dzien12_zadanie1 As New segregacja
    Public dzien12_zadanie2 As New dzien4_dopasowywanieSlow
    Public dzien12_zadanie3 As New dzien1_zadanie4_nw
    Public dzien12_zadanie5 As New dzien1_zadanie5
    Public dzien12_zadanie6 As New cwiczenie6_literyWdwuchWierszach_nw
    Public dzien12_zadanie7 As New dzien2_szukanieslow
    Public dzien12_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien12_zadanie1.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien12_zadanie2, Sub() dzien12_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien12_zadanie3, Sub() dzien12_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien12_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien12_zadanie6, Sub() dzien12_zadanie6.Start(poziom, True)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien12_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien12_zadanie8))
    End Sub
End Class
