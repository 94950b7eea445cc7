''' <summary>
''' How the colour sequence game (gra_w_kolory) is played; shown on the first run and from its
''' help button.
''' </summary>
Public Class informacje_sekwencje

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
    End Sub
End Class
