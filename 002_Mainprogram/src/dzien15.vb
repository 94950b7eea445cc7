''' <summary>
''' Day 15 of the course: the eye exercise, then task 1 (dzien1_zadanie4_nw) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien15
    Inherits dzien_baza

    Public dzien15_zadanie1 As New dzien1_zadanie4_nw
    Public dzien15_zadanie2 As New PZT_listyslowDoZapamietania_cw
    Public dzien15_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien15_zadanie5 As New dzien1_zadanie5
    Public dzien15_zadanie6 As New cwiczenie6_literyWdwuchWierszach_nw
    Public dzien15_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien15_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien15_zadanie2, Sub() dzien15_zadanie2.start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien15_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien15_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien15_zadanie6, Sub() dzien15_zadanie6.Start(poziom, True)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien15_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien15_zadanie8))
    End Sub
End Class
