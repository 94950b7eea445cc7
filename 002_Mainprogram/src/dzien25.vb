''' <summary>
''' Day 25 of the course: the eye exercise, then task 1 (dzien3_zapamietywanieciagow) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien25
    Inherits dzien_baza

    Public dzien25_zadanie1 As New dzien3_zapamietywanieciagow
    Public dzien25_zadanie2 As New dzien4_dopasowywanieSlow
    Public dzien25_zadanie3 As New dzien1_zadanie4_nw
    Public dzien25_zadanie5 As New dzien1_zadanie5
    Public dzien25_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien25_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien25_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien25_zadanie2, Sub() dzien25_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien25_zadanie3, Sub() dzien25_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien25_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien25_zadanie6, Sub() dzien25_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien25_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien25_zadanie8))
    End Sub
End Class
