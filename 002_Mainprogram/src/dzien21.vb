''' <summary>
''' Day 21 of the course: the eye exercise, then task 1 (dzien1_zadanie1) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien21
    Inherits dzien_baza

    Public dzien21_zadanie1 As New dzien1_zadanie1
    Public dzien21_zadanie2 As New dzien4_dopasowywanieSlow
    Public dzien21_zadanie3 As New dzien1_zadanie4_nw
    Public dzien21_zadanie4 As New Forma_dzialania_matematyczne_rodzajDzialania
    Public dzien21_zadanie5 As New dzien1_zadanie5
    Public dzien21_zadanie6 As New ZapamietywanieKart_cwiczenie
    Public dzien21_zadanie7 As New dzien3_szukanieprzedrostkow_forma
    Public dzien21_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien21_zadanie2, Sub() dzien21_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien21_zadanie3, Sub() dzien21_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzialania_matematyczne_rodzajDzialania, dzien21_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien21_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien21_zadanie6, Sub() dzien21_zadanie6.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien3_szukanieprzedrostkow, dzien21_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien21_zadanie8))
    End Sub
End Class
