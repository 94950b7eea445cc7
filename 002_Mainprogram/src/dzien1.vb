''' <summary>
''' Day 1 of the course: the eye exercise, then task 1 (dzien1_zadanie1) and the tasks below in order.
''' The fields keep the names the exercises use to reach this day's tasks.
''' </summary>
Public Class dzien1
    Inherits dzien_baza

    Public dzien1_zadanie1 As New dzien1_zadanie1
    Public dzien1_zadanie2 As New dzien1_zadanie2
    Public dzien1_zadanie3 As New dzien1_zadanie3
    Public dzien1_zadanie4 As New dzien1_zadanie4
    Public dzien1_zadanie5 As New dzien1_zadanie5
    Public dzien1_zadanie6 As New dzien1_zadanie6

    ''' <summary>
    ''' The day's summary, which Tydzien1_czytanka puts back into the panel when it ends.
    ''' </summary>
    Public ReadOnly Property dzien1_pods As Panel
        Get
            Return pods
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        kroki.Add(Sub() Bezposrednio(dzien1_zadanie2, Sub() dzien1_zadanie2.start(poziom, True)))
        kroki.Add(Sub() Bezposrednio(dzien1_zadanie3, Sub() dzien1_zadanie3.start(poziom)))
        kroki.Add(Sub() Bezposrednio(dzien1_zadanie4, Sub() dzien1_zadanie4.start(poziom)))
        kroki.Add(Sub() ZOpisem(dzien_kwadratyPamieciowe, dzien1_zadanie5))
        kroki.Add(Sub() ZOpisem(dzien_kostki, dzien1_zadanie6))
    End Sub

    ''' <summary>
    ''' Day 1 ends with the week's reading (Tydzien1_czytanka) over the disabled day; when the
    ''' reading closes, by its end button or its close icon, the summary is shown.
    ''' </summary>
    Public Overrides Sub ZakonczDzien()
        MyBase.ZakonczDzien()
        Me.Enabled = False
        AddHandler Tydzien1_czytanka.FormClosed, AddressOf czytanka_FormClosed
        Tydzien1_czytanka.TopLevel = False
        Forma_podstawowa.Controls.Add(Tydzien1_czytanka)
        Tydzien1_czytanka.Show()
        Tydzien1_czytanka.BringToFront()
    End Sub

    Private Sub czytanka_FormClosed(sender As Object, e As FormClosedEventArgs)
        Me.Enabled = True
        PokazPodsumowanie()
    End Sub
End Class
