''' <summary>
''' Day 2 of the course: the eye exercise, then task 1 (TechnikiPamieciowe_memory) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien2
    Inherits dzien_baza

    Public dzien2_zadanie1 As New TechnikiPamieciowe_memory
    Public dzien2_zadanie2 As New dzien1_zadanie2
    Public dzien2_zadanie3 As New dzien1_zadanie3
    Public dzien2_zadanie4 As New dzien1_zadanie4
    Public dzien2_zadanie5 As New dzien1_zadanie5
    Public dzien2_zadanie6 As New dzien1_zadanie6
    Public dzien2_zadanie7 As New dzien2_szukanieslow
    Public dzien2_zadanie8 As New dzien2_liczeniewPamieci

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien2_zadanie2, Sub() dzien2_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien2_zadanie3, Sub() dzien2_zadanie3.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien2_zadanie4, Sub() dzien2_zadanie4.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien2_zadanie5))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien2_zadanie6))
        kroki.Add(Sub() ZOpisem(szukanieSlowvb, dzien2_zadanie7))
        kroki.Add(Sub() Bezposrednio(dzien2_zadanie8, Sub() dzien2_zadanie8.start(poziom)))
    End Sub
End Class
