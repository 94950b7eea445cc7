''' <summary>
''' Day 4 of the course: the eye exercise, then task 1 (dzien1_zadanie3_nw) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien4
    Inherits dzien_baza

    Public dzien4_zadanie1 As New dzien1_zadanie3_nw
    Public dzien4_zadanie2 As New dzien1_zadanie2
    Public dzien4_zadanie3 As New dzien1_zadanie3
    Public dzien4_zadanie4 As New dzien1_zadanie4
    Public dzien4_zadanie5 As New dzien1_zadanie5
    Public dzien4_zadanie6 As New dzien1_zadanie6
    Public dzien4_zadanie7 As New dzien4_dopasowywanieSlow

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien4_zadanie2, Sub() dzien4_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien4_zadanie3, Sub() dzien4_zadanie3.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien4_zadanie4, Sub() dzien4_zadanie4.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien4_zadanie5))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien4_zadanie6))
        kroki.Add(Sub() Bezposrednio(dzien4_zadanie7, Sub() dzien4_zadanie7.Start(poziom)))
    End Sub
End Class
