''' <summary>
''' Day 20 of the course: the eye exercise, then task 1 (segregacja) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien20
    Inherits dzien_baza

    Public dzien20_zadanie1 As New segregacja
    Public dzien20_zadanie2 As New PZT_listyslowDoZapamietania_cw
    Public dzien20_zadanie3 As New dzien1_zadanie4_nw
    Public dzien20_zadanie4 As New cwiczenie_literyNaOkregu
    Public dzien20_zadanie5 As New dzien1_zadanie5
    Public dzien20_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien20_zadanie7 As New dzien2_szukanieslow
    Public dzien20_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien20_zadanie1.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien20_zadanie2, Sub() dzien20_zadanie2.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien20_zadanie3, Sub() dzien20_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(literyNaOkregu_dialog, dzien20_zadanie4))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien20_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien20_zadanie6, Sub() dzien20_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien20_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien20_zadanie8))
    End Sub
End Class
