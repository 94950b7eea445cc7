''' <summary>
''' Day 30 of the course: the eye exercise, then task 1 (dzien3_zapamietywanieciagow) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien30
    Inherits dzien_baza

    Public dzien30_zadanie1 As New dzien3_zapamietywanieciagow
    Public dzien30_zadanie2 As New PZT_listyslowDoZapamietania_cw
    Public dzien30_zadanie3 As New dzien1_zadanie4_nw
    Public dzien30_zadanie4 As New Forma_dzialania_matematyczne_rodzajDzialania
    Public dzien30_zadanie5 As New dzien1_zadanie5
    Public dzien30_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien30_zadanie7 As New dzien2_szukanieslow
    Public dzien30_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien30_zadanie2, Sub() dzien30_zadanie2.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien30_zadanie3, Sub() dzien30_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzialania_matematyczne_rodzajDzialania, dzien30_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien30_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien30_zadanie6, Sub() dzien30_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien30_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien30_zadanie8))
    End Sub
End Class
