''' <summary>
''' Day 18 of the course: the eye exercise, then task 1 (OdnajdowanieLiter) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien18
    Inherits dzien_baza

    Public dzien18_zadanie1 As New OdnajdowanieLiter
    Public dzien18_zadanie2 As New SlowoObrazek_cwiczenie
    Public dzien18_zadanie3 As New dzien1_zadanie4_nw
    Public dzien18_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien18_zadanie5 As New dzien1_zadanie5
    Public dzien18_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien18_zadanie7 As New dzien2_szukanieslow
    Public dzien18_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien18_zadanie1.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien18_zadanie2, Sub() dzien18_zadanie2.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien18_zadanie3, Sub() dzien18_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien18_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien18_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien18_zadanie6, Sub() dzien18_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien18_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien18_zadanie8))
    End Sub
End Class
