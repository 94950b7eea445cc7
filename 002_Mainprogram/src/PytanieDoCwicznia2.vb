''' <summary>
''' Question after a round of poszerzaniePolaWidzenia_cwiczenie2: Yes raises the difficulty.
''' </summary>
Public Class PytanieDoCwicznia2

    ''' <summary>
    ''' Runs however the dialog closes, both buttons and the window's own close box, so the exercise
    ''' form always becomes usable again.
    ''' </summary>
    Private Sub PytanieDoCwicznia2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        poszerzaniePolaWidzenia_cwiczenie2.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Yes passes True and No passes False; StaraWersja is re-enabled before Close, since this
        ' dialog only re-enables the form itself.
        poszerzaniePolaWidzenia_cwiczenie2.StaraWersja.Refresh_mePytanie(True)
        poszerzaniePolaWidzenia_cwiczenie2.StaraWersja.Enabled = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        poszerzaniePolaWidzenia_cwiczenie2.StaraWersja.Refresh_mePytanie(False)
        poszerzaniePolaWidzenia_cwiczenie2.StaraWersja.Enabled = True
        Me.Close()
    End Sub

    Private Sub PytanieDoCwicznia2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Played in the background, so the question shows without waiting for the sound.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
    End Sub
End Class
