''' <summary>
''' Day 5 of the course: the eye exercise, then task 1 (dzien5_podobienstwa) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien5
    Inherits dzien_baza

    Public dzien5_zadanie1 As New dzien5_podobienstwa
    Public dzien5_zadanie2 As New dzien1_zadanie2
    Public dzien5_zadanie3 As New dzien1_zadanie3
    Public dzien5_zadanie4 As New dzien1_zadanie4
    Public dzien5_zadanie5 As New dzien1_zadanie5
    Public dzien5_zadanie6 As New dzien1_zadanie6
    Public dzien5_zadanie7 As New dzien5_rozszerzoneslowa

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien5_zadanie2, Sub() dzien5_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien5_zadanie3, Sub() dzien5_zadanie3.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien5_zadanie4, Sub() dzien5_zadanie4.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien5_zadanie5))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien5_zadanie6))
        kroki.Add(Sub() Bezposrednio(dzien5_zadanie7, Sub() dzien5_zadanie7.Start(poziom)))
    End Sub
End Class
