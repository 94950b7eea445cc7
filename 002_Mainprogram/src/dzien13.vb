''' <summary>
''' Day 13 of the course: the eye exercise, then task 1 (Cwiczenie_nowyWkolekcji) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien13
    Inherits dzien_baza

    Public dzien13_zadanie1 As New Cwiczenie_nowyWkolekcji
    Public dzien13_zadanie2 As New dzien1_zadanie2_nw
    Public dzien13_zadanie3 As New dzien1_zadanie4_nw
    Public dzien13_zadanie4 As New PZT_listyslowDoZapamietania_cw
    Public dzien13_zadanie5 As New dzien1_zadanie5
    Public dzien13_zadanie6 As New cwiczenie6_literyWdwuchWierszach_nw
    Public dzien13_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien13_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien13_zadanie2, Sub() dzien13_zadanie2.Start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien13_zadanie3, Sub() dzien13_zadanie3.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien13_zadanie4, Sub() dzien13_zadanie4.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien13_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien13_zadanie6, Sub() dzien13_zadanie6.Start(poziom, True)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien13_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien13_zadanie8))
    End Sub
End Class
