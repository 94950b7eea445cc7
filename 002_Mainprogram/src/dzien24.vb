''' <summary>
''' Day 24 of the course: the eye exercise, then task 1 (Cwiczenie_nowyWkolekcji) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien24
    Inherits dzien_baza

    Public dzien24_zadanie1 As New Cwiczenie_nowyWkolekcji
    Public dzien24_zadanie2 As New cwiczenie_RozsypaneSlowa
    Public dzien24_zadanie3 As New dzien1_zadanie4_nw
    Public dzien24_zadanie4 As New Forma_dzialania_matematyczne_rodzajDzialania
    Public dzien24_zadanie5 As New dzien1_zadanie5
    Public dzien24_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien24_zadanie7 As New dzien2_szukanieslow
    Public dzien24_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien24_zadanie2, Sub() dzien24_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien24_zadanie3, Sub() dzien24_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzialania_matematyczne_rodzajDzialania, dzien24_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien24_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien24_zadanie6, Sub() dzien24_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien24_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien24_zadanie8))
    End Sub
End Class
