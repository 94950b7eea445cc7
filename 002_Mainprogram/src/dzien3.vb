''' <summary>
''' Day 3 of the course: the eye exercise, then task 1 (dzien3_zapamietywanieciagow) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien3
    Inherits dzien_baza

    Public dzien3_zadanie1 As New dzien3_zapamietywanieciagow
    Public dzien3_zadanie2 As New dzien1_zadanie2
    Public dzien3_zadanie3 As New dzien1_zadanie3
    Public dzien3_zadanie4 As New dzien1_zadanie4
    Public dzien3_zadanie5 As New dzien1_zadanie5
    Public dzien3_zadanie6 As New dzien1_zadanie6
    Public dzien3_zadanie7 As New dzien3_szukanieprzedrostkow_forma

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien3_zadanie2, Sub() dzien3_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien3_zadanie3, Sub() dzien3_zadanie3.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien3_zadanie4, Sub() dzien3_zadanie4.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien3_zadanie5))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien3_zadanie6))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien3_zadanie7))
    End Sub
End Class
