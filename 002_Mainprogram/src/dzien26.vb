''' <summary>
''' Day 26 of the course: the eye exercise, then task 1 (TechnikiPamieciowe_memory) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien26
    Inherits dzien_baza

    Public dzien26_zadanie1 As New TechnikiPamieciowe_memory
    Public dzien26_zadanie2 As New SlowoObrazek_cwiczenie
    Public dzien26_zadanie3 As New dzien1_zadanie4_nw
    Public dzien26_zadanie4 As New trening_mentalny_cwiczenie2
    Public dzien26_zadanie5 As New dzien1_zadanie5
    Public dzien26_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien26_zadanie7 As New dzien2_szukanieslow
    Public dzien26_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien26_zadanie4.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien26_zadanie2, Sub() dzien26_zadanie2.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien26_zadanie3, Sub() dzien26_zadanie3.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien26_zadanie4, Nothing))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien26_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien26_zadanie6, Sub() dzien26_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien26_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien26_zadanie8))
    End Sub
End Class
