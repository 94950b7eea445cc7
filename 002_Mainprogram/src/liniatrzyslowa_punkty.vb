''' <summary>
''' Shows a round's score: on load it plays a sound and prints pkt in Label2, green when dobrze is
''' set and tomato otherwise, and it re-enables LiniaItrzySlowa when it closes.
''' </summary>
Public Class liniatrzyslowa_punkty

    ''' <summary>
    ''' Both must be set before the form is shown, since Load reads them once.
    ''' </summary>
    Public dobrze As Boolean
    Public pkt As Integer

    Private Sub Techniki_pamieciowe_punkty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

        If dobrze = True Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If
        Label2.Text = pkt.ToString

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' Closing raises FormClosing, which also re-enables LiniaItrzySlowa.
        Me.Close()
        LiniaItrzySlowa.Enabled = True
        LiniaItrzySlowa.Refresh()
    End Sub

    Private Sub Techniki_pamieciowe_punkty_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        LiniaItrzySlowa.Enabled = True
    End Sub
End Class
