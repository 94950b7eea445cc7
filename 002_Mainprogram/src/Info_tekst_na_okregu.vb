''' <summary>
''' Rules of cwiczenie3_tekstNaOkregu, shown inside it.
''' </summary>
Public Class Info_tekst_na_okregu

    ''' <summary>
    ''' Plays the opening sound as soon as the rules window loads.
    ''' </summary>
    Private Sub Info_tekst_na_okregu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Play returns without waiting for the sound to finish, so the window closes while the
        ' sound is still playing.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
    End Sub
End Class
