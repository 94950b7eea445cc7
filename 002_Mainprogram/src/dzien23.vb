''' <summary>
''' Day 23 of the course: the eye exercise, then task 1 (dzien5_podobienstwa) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien23
    Inherits dzien_baza

    Public dzien23_zadanie1 As New dzien5_podobienstwa
    Public dzien23_zadanie2 As New PZT_listyslowDoZapamietania_cw
    Public dzien23_zadanie3 As New dzien1_zadanie4_nw
    Public dzien23_zadanie4 As New trening_mentalny_cwiczenie2
    Public dzien23_zadanie5 As New dzien1_zadanie5
    Public dzien23_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien23_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien23_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien23_zadanie4.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien23_zadanie2, Sub() dzien23_zadanie2.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien23_zadanie3, Sub() dzien23_zadanie3.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien23_zadanie4, Nothing))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien23_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien23_zadanie6, Sub() dzien23_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien23_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien23_zadanie8))
    End Sub
End Class
