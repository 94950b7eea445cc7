''' <summary>
''' Points of a poszerzaniePolaWidzenia_cwiczenie2 round. Set dobrze and pkt before showing it.
''' </summary>
Public Class PPW_cwiczenie2_punkty
    Public dobrze As Boolean
    Public pkt As Integer

    ''' <summary>
    ''' Load reads dobrze and pkt only once, so both must be set before the window is shown. Values
    ''' changed later are not displayed.
    ''' </summary>
    Private Sub PPW_cwiczenie2_punkty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        ' dobrze only chooses the colour of the score: green when set, red otherwise.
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
    End Sub

    ''' <summary>
    ''' This runs however the window closes, so the exercise form is enabled again in every case.
    ''' </summary>
    Private Sub PPW_cwiczenie2_punkty_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        poszerzaniePolaWidzenia_cwiczenie2.Enabled = True
    End Sub
End Class
