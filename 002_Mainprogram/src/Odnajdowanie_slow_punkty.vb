''' <summary>
''' Shows the score for Odnajdowanie_slowa_cwiczenie1. Load plays a sound, shows pkt in Label2 and
''' colours it green or red by dobrze. Both fields are read only in Load, so they must be set before
''' the form is shown.
''' </summary>
Public Class Odnajdowanie_slow_punkty
    Public dobrze As Boolean
    Public pkt As Integer
    Private Sub Techniki_pamieciowe_punkty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        If dobrze Then
            Label2.ForeColor = Color.LightGreen
        Else
            Label2.ForeColor = Color.Tomato
        End If
        Label2.Text = pkt.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Close()
        ' Close has already raised FormClosing, which re-enables the exercise form, so this line
        ' repeats that and then repaints the form.
        Odnajdowanie_slowa_cwiczenie1.Enabled = True
        Odnajdowanie_slowa_cwiczenie1.Refresh()
    End Sub

    Private Sub Techniki_pamieciowe_punkty_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Odnajdowanie_slowa_cwiczenie1.Enabled = True
    End Sub
End Class
