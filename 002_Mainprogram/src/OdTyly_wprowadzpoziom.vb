''' <summary>
''' Level (reading speed, 50 to 2000 words a minute) of PzT_czytanieOdTylu, written back as the
''' text of its Label10.
''' </summary>
Public Class OdTyly_wprowadzpoziom

    Private Sub OdTyly_wprowadzpoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        NumericUpDown1.Focus()
        NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' The control keeps the value within 50..2000, so an empty or too large entry falls back
        ' to the nearest allowed value.
        PzT_czytanieOdTylu.Label10.Text = NumericUpDown1.Value.ToString
        Me.Close()
    End Sub
End Class
