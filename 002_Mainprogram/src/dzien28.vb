''' <summary>
''' Day 28 of the course: the eye exercise, then task 1 (segregacja) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien28
    Inherits dzien_baza

    Public dzien28_zadanie1 As New segregacja
    Public dzien28_zadanie2 As New cwiczenie_RozsypaneSlowa
    Public dzien28_zadanie3 As New dzien1_zadanie4_nw
    Public dzien28_zadanie5 As New dzien1_zadanie5
    Public dzien28_zadanie6 As New cwiczenie_zapamietywanieLiczb
    Public dzien28_zadanie7 As New dzien2_szukanieslow
    Public dzien28_zadanie8 As New dzien1_zadanie6

    Public Sub New()
        MyBase.New()
        dzien28_zadanie1.TopLevel = False
        kroki.Add(Sub() Bezposrednio(dzien28_zadanie2, Sub() dzien28_zadanie2.Start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien28_zadanie3, Sub() dzien28_zadanie3.Start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien28_zadanie5))
        kroki.Add(Sub() Bezposrednio(dzien28_zadanie6, Sub() dzien28_zadanie6.start(poziom)))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien28_zadanie7))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien28_zadanie8))
    End Sub
End Class
