''' <summary>
''' Level entry for gra_w_kolory: the chosen value goes to its Label10.
''' </summary>
Public Class Gra_w_kolory_wpro_poz

    ''' <summary>
    ''' The sound plays in the background while NumericUpDown1 takes focus, so a level can be typed
    ''' at once.
    ''' </summary>
    Private Sub Gra_w_kolory_wpro_poz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        Me.NumericUpDown1.Focus()
        Me.NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' The level reaches gra_w_kolory only as the text of its Label10.
        gra_w_kolory.Label10.Text = NumericUpDown1.Value.ToString
        Me.Close()
    End Sub
End Class
