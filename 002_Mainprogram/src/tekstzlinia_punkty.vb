''' <summary>
''' Shows a score: on load it plays a sound, writes pkt into Label2 and colors it light green when
''' dobrze is True and tomato otherwise, so both public fields must be set before the form loads.
''' Any close re-enables poszerzanie_pola_widzenia_tekst_z_linia; Button1 also plays a second sound
''' and refreshes it.
''' </summary>
Public Class tekstzlinia_punkty
    Public dobrze As Boolean
    Public pkt As Integer

    Private Sub Techniki_pamieciowe_punkty_Load(sender As Object, e As EventArgs) Handles Me.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        If dobrze Then
            Me.Label2.ForeColor = Color.LightGreen
        Else
            Me.Label2.ForeColor = Color.Tomato
        End If
        Me.Label2.Text = pkt.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
        poszerzanie_pola_widzenia_tekst_z_linia.Enabled = True
        poszerzanie_pola_widzenia_tekst_z_linia.Refresh()

    End Sub

    Private Sub Techniki_pamieciowe_punkty_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        poszerzanie_pola_widzenia_tekst_z_linia.Enabled = True
    End Sub

End Class
