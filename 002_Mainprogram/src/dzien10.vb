''' <summary>
''' Day 10 of the course: the eye exercise, then task 1 (dzien5_podobienstwa) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien10
    Inherits dzien_baza

    Public dzien10_zadanie1 As New dzien5_podobienstwa
    Public dzien10_zadanie2 As New dzien1_zadanie2
    Public dzien10_zadanie3 As New dzien1_zadanie2
    Public dzien10_zadanie4 As New dzien1_zadanie3
    Public dzien10_zadanie5 As New dzien1_zadanie4
    Public dzien10_zadanie6 As New dzien1_zadanie5
    Public dzien10_zadanie7 As New dzien1_zadanie6
    Public dzien10_zadanie8 As New dzien3_szukanieprzedrostkow_forma

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien10_zadanie2, Sub() dzien10_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien10_zadanie3, Sub() dzien10_zadanie3.start(poziom, False)))
        kroki.Add(Sub() Bezposrednio(dzien10_zadanie4, Sub() dzien10_zadanie4.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien10_zadanie5, Sub() dzien10_zadanie5.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien10_zadanie6))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien10_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien10_zadanie8))
    End Sub
End Class
