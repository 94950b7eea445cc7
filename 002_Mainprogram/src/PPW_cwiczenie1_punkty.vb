''' <summary>
''' Shows a score: on load it plays a sound, colours Label2 green or red from dobrze and writes pkt
''' into it, so the caller must set both public fields before the form loads. Every way of closing
''' re-enables the poszerzaniePolaWidzenia_cwiczenie1 form.
''' </summary>
Public Class PPW_cwiczenie1_punkty
    Public dobrze As Boolean
    Public pkt As Integer

    Private Sub Techniki_pamieciowe_punkty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")


        If dobrze = True Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If


        Label2.Text = pkt.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")

        Me.Close()
        ' Close has already been requested here, and FormClosing sets the same flag as well.
        poszerzaniePolaWidzenia_cwiczenie1.Enabled = True
        poszerzaniePolaWidzenia_cwiczenie1.Refresh()
    End Sub

    Private Sub Techniki_pamieciowe_punkty_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        poszerzaniePolaWidzenia_cwiczenie1.Enabled = True
    End Sub
End Class
