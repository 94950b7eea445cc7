''' <summary>
''' Day 29 of the course: the eye exercise, then task 1 (TechnikiPamieciowe_memory) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien29
    Inherits dzien_baza

    Public dzien29_zadanie1 As New TechnikiPamieciowe_memory
    Public dzien29_zadanie2 As New dzien4_dopasowywanieSlow
    Public dzien29_zadanie3 As New dzien1_zadanie4_nw
    Public dzien29_zadanie4 As New trening_mentalny_cwiczenie2
    Public dzien29_zadanie5 As New dzien1_zadanie5
    Public dzien29_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien29_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien29_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien29_zadanie4.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien29_zadanie2, Sub() dzien29_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien29_zadanie3, Sub() dzien29_zadanie3.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien29_zadanie4, Nothing))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien29_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien29_zadanie6, Sub() dzien29_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien29_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien29_zadanie8))
    End Sub
End Class
