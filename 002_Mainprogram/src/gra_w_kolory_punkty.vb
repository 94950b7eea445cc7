''' <summary>
''' Shows the points of a finished colour sequence over gra_w_kolory. Set dobrze and pkt before
''' showing the form, because Load reads them once.
''' </summary>
Public Class gra_w_kolory_punkty
    Public dobrze As Boolean
    Public pkt As Integer

    Private Sub gra_w_kolory_punkty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        If dobrze Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If
        Label2.Text = pkt.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
    End Sub
End Class
