''' <summary>
''' Shows the score pkt in Label2, green when dobrze is set and tomato otherwise, and plays a sound
''' on opening and on the button. Closing it either way re-enables the Liczenie_w_pamieci form.
''' </summary>
Public Class liczenie_w_pamieci_punkty
    Public dobrze As Boolean
    Public pkt As Integer
    Private Sub Techniki_pamieciowe_punkty_Load(sender As Object, e As EventArgs) Handles Me.Load

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-soundmaker-7422_hifi.wav")
        If dobrze Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If

        Label2.Text = pkt.ToString
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which already re-enables the form; the next lines repeat that and
    ''' then refresh it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
        Liczenie_w_pamieci.Enabled = True
        Liczenie_w_pamieci.Refresh()
    End Sub

    Private Sub Techniki_pamieciowe_punkty_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Liczenie_w_pamieci.Enabled = True

    End Sub
End Class
