''' <summary>
''' Day 19 of the course: the eye exercise, then task 1 (the symbols to remember) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien19
    Inherits dzien_baza

    ' The symbols to remember: the standalone form, hosted non-top-level, which
    ' ZapamietywanieZnaczkow_dialog starts and which reports to this day through createEndPanel.
    Public dzien19_zadanie1 As New zapamietywanie_przedmiotow With {.TopLevel = False}
    Public dzien19_zadanie2 As New cwiczenie_RozsypaneSlowa
    Public dzien19_zadanie3 As New dzien1_zadanie4_nw
    Public dzien19_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien19_zadanie5 As New dzien1_zadanie5
    Public dzien19_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien19_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien19_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien19_zadanie2, Sub() dzien19_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien19_zadanie3, Sub() dzien19_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien19_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien19_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien19_zadanie6, Sub() dzien19_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien19_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien19_zadanie8))
    End Sub
End Class
