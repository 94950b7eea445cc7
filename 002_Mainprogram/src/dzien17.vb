''' <summary>
''' Day 17 of the course: the eye exercise, then task 1 (TechnikiPamieciowe_memory) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien17
    Inherits dzien_baza

    Public dzien17_zadanie1 As New TechnikiPamieciowe_memory
    Public dzien17_zadanie2 As New dzien4_dopasowywanieSlow
    Public dzien17_zadanie3 As New dzien1_zadanie4_nw
    Public dzien17_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien17_zadanie5 As New dzien1_zadanie5
    Public dzien17_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien17_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien17_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien17_zadanie2, Sub() dzien17_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien17_zadanie3, Sub() dzien17_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien17_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien17_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien17_zadanie6, Sub() dzien17_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien17_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien17_zadanie8))
    End Sub
End Class
