''' <summary>
''' Two-button question box: Button1 passes True and Button2 passes False to Refresh_mePytanie on
''' poszerzaniePolaWidzenia_cwiczenie1.StaraWersja, then each re-enables that form and closes.
''' FormClosed separately re-enables poszerzaniePolaWidzenia_cwiczenie1 itself, so closing without a
''' button still returns control.
''' </summary>
Public Class pytanieDoCwiczenia1

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        poszerzaniePolaWidzenia_cwiczenie1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The answer is passed on before the form is re-enabled and this box closes.
        poszerzaniePolaWidzenia_cwiczenie1.StaraWersja.Refresh_mePytanie(True)
        poszerzaniePolaWidzenia_cwiczenie1.StaraWersja.Enabled = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        poszerzaniePolaWidzenia_cwiczenie1.StaraWersja.Refresh_mePytanie(False)
        poszerzaniePolaWidzenia_cwiczenie1.StaraWersja.Enabled = True
        Me.Close()
    End Sub

    Private Sub pytanieDoCwiczenia1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
    End Sub
End Class
