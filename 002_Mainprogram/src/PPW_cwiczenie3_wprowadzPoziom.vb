''' <summary>
''' Level of cwiczenie3_tekstNaOkregu (1 to 99), written back as the text of its Label11.
''' </summary>
Public Class PPW_cwiczenie3_wprowadzPoziom

    Private Sub PPW_cwiczenie3_wprowadzPoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        NumericUpDown1.Focus()
        NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        cwiczenie3_tekstNaOkregu.Label11.Text = NumericUpDown1.Value.ToString
        Me.Close()
    End Sub
End Class
