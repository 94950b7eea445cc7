''' <summary>
''' Score popup. On load it plays a sound and shows pkt in Label2, green when dobrze is True and
''' tomato otherwise, so both fields must be set before the form loads. Button1 plays a sound and
''' closes the popup. Closing the popup by any path re-enables the roszerzone_slowa form.
''' </summary>
Public Class rozszerzone_slowa_punkty
    Public dobrze As Boolean
    Public pkt As Integer
    Private Sub Techniki_pamieciowe_punkty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        If dobrze = True Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If
        Label2.Text = pkt.ToString
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
        roszerzone_slowa.Enabled = True
        roszerzone_slowa.Refresh()
    End Sub

    Private Sub Techniki_pamieciowe_punkty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        roszerzone_slowa.Enabled = True
    End Sub
End Class
