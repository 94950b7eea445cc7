''' <summary>
''' Day 9 of the course: the eye exercise, then task 1 (dzien3_zapamietywanieciagow) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien9
    Inherits dzien_baza

    Public dzien9_zadanie1 As New dzien3_zapamietywanieciagow
    Public dzien9_zadanie2 As New dzien1_zadanie2
    Public dzien9_zadanie3 As New dzien1_zadanie2
    Public dzien9_zadanie4 As New dzien1_zadanie3
    Public dzien9_zadanie5 As New dzien1_zadanie4
    Public dzien9_zadanie6 As New dzien1_zadanie5
    Public dzien9_zadanie7 As New dzien1_zadanie6
    Public dzien9_zadanie8 As New dzien2_szukanieslow

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien9_zadanie2, Sub() dzien9_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien9_zadanie3, Sub() dzien9_zadanie3.start(poziom, False)))
        kroki.Add(Sub() Bezposrednio(dzien9_zadanie4, Sub() dzien9_zadanie4.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien9_zadanie5, Sub() dzien9_zadanie5.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien9_zadanie6))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien9_zadanie7))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien9_zadanie8))
    End Sub
End Class
