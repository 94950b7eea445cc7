''' <summary>
''' Day 7 of the course: the eye exercise, then task 1 (dzien1_zadanie1) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien7
    Inherits dzien_baza

    Public dzien7_zadanie1 As New dzien1_zadanie1
    Public dzien7_zadanie2 As New dzien1_zadanie2
    Public dzien7_zadanie3 As New dzien1_zadanie2
    Public dzien7_zadanie4 As New dzien1_zadanie3
    Public dzien7_zadanie5 As New dzien1_zadanie4
    Public dzien7_zadanie6 As New dzien1_zadanie5
    Public dzien7_zadanie7 As New dzien1_zadanie6
    Public dzien7_zadanie8 As New dzien2_szukanieslow

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien7_zadanie2, Sub() dzien7_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien7_zadanie3, Sub() dzien7_zadanie3.start(poziom, False)))
        kroki.Add(Sub() Bezposrednio(dzien7_zadanie4, Sub() dzien7_zadanie4.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien7_zadanie5, Sub() dzien7_zadanie5.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien7_zadanie6))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien7_zadanie7))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien7_zadanie8))
    End Sub
End Class
