''' <summary>
''' Day 22 of the course: the eye exercise, then task 1 (dzien1_zadanie4_nw) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien22
    Inherits dzien_baza

    Public dzien22_zadanie1 As New dzien1_zadanie4_nw
    Public dzien22_zadanie2 As New SlowoObrazek_cwiczenie
    Public dzien22_zadanie5 As New dzien1_zadanie5
    Public dzien22_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien22_zadanie7 As New dzien2_szukanieslow
    Public dzien22_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien22_zadanie2, Sub() dzien22_zadanie2.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien22_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien22_zadanie6, Sub() dzien22_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien22_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien22_zadanie8))
    End Sub
End Class
