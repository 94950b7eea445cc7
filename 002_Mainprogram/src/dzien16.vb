''' <summary>
''' Day 16 of the course: the eye exercise, then task 1 (dzien3_zapamietywanieciagow) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien16
    Inherits dzien_baza

    Public dzien16_zadanie1 As New dzien3_zapamietywanieciagow
    Public dzien16_zadanie2 As New SlowoObrazek_cwiczenie
    Public dzien16_zadanie3 As New dzien1_zadanie4_nw
    Public dzien16_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien16_zadanie5 As New dzien1_zadanie5
    Public dzien16_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien16_zadanie7 As New dzien2_szukanieslow
    Public dzien16_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien16_zadanie2, Sub() dzien16_zadanie2.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien16_zadanie3, Sub() dzien16_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien16_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien16_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien16_zadanie6, Sub() dzien16_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien16_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien16_zadanie8))
    End Sub
End Class
