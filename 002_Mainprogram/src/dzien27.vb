''' <summary>
''' Day 27 of the course: the eye exercise, then task 1 (dzien1_zadanie4_nw) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien27
    Inherits dzien_baza

    Public dzien27_zadanie1 As New dzien1_zadanie4_nw
    Public dzien27_zadanie2 As New PZT_listyslowDoZapamietania_cw
    Public dzien27_zadanie4 As New Forma_dzialania_matematyczne_rodzajDzialania
    Public dzien27_zadanie5 As New dzien1_zadanie5
    Public dzien27_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien27_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien27_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien27_zadanie2, Sub() dzien27_zadanie2.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzialania_matematyczne_rodzajDzialania, dzien27_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien27_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien27_zadanie6, Sub() dzien27_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien27_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien27_zadanie8))
    End Sub
End Class
