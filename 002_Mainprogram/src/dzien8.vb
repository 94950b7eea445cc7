''' <summary>
''' Day 8 of the course: the eye exercise, then task 1 (the symbols to remember) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien8
    Inherits dzien_baza

    ' The symbols to remember: the standalone form, hosted non-top-level, which
    ' ZapamietywanieZnaczkow_dialog starts and which reports to this day through createEndPanel.
    Public dzien8_zadanie1 As New zapamietywanie_przedmiotow With {.TopLevel = False}
    Public dzien8_zadanie2 As New dzien1_zadanie2
    Public dzien8_zadanie3 As New dzien1_zadanie2
    Public dzien8_zadanie4 As New dzien1_zadanie3
    Public dzien8_zadanie5 As New dzien1_zadanie4
    Public dzien8_zadanie6 As New dzien1_zadanie5
    Public dzien8_zadanie7 As New dzien1_zadanie6
    Public dzien8_zadanie8 As New dzien3_szukanieprzedrostkow_forma

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien8_zadanie2, Sub() dzien8_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien8_zadanie3, Sub() dzien8_zadanie3.start(poziom, False)))
        kroki.Add(Sub() Bezposrednio(dzien8_zadanie4, Sub() dzien8_zadanie4.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien8_zadanie5, Sub() dzien8_zadanie5.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien8_zadanie6))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien8_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien8_zadanie8))
    End Sub
End Class
