''' <summary>
''' Shows a round's result. On load it plays a sound, colours Label2 green when dobrze is True and
''' tomato otherwise, and shows pkt there. The button plays another sound and closes the form;
''' closing refocuses Cwiczenie10_listaslow.
''' </summary>
Public Class cwiczenie10_punkty
    ''' <summary>
    ''' The caller sets both fields before showing the form, because Load reads them only once.
    ''' </summary>
    Public dobrze As Boolean
    Public pkt As Integer
    Private Sub Techniki_pamieciowe_punkty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-sampler-7422_hifi.wav")
        If dobrze = True Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If
        Label2.Text = pkt.ToString
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
    End Sub

    Private Sub cwiczenie10_punkty_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cwiczenie10_listaslow.Focus()
    End Sub
End Class
