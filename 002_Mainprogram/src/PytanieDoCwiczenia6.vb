''' <summary>
''' Lets the user choose between two answers; it plays a sound from the data\sounds folder beside
''' the executable on load, and each button passes True or False to StaraWersja.Refresh_mePytanie
''' and then closes. Me.Close raises FormClosed, so poszerzanie_pola_widzenia_tekst_z_linia is
''' re-enabled whichever button was pressed.
''' </summary>
Public Class PytanieDoCwiczenia6
    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        poszerzanie_pola_widzenia_tekst_z_linia.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        poszerzanie_pola_widzenia_tekst_z_linia.StaraWersja.Refresh_mePytanie(True)
        poszerzanie_pola_widzenia_tekst_z_linia.StaraWersja.Enabled = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        poszerzanie_pola_widzenia_tekst_z_linia.StaraWersja.Refresh_mePytanie(False)
        poszerzanie_pola_widzenia_tekst_z_linia.Enabled = True
        Me.Close()
    End Sub

    Private Sub PytanieDoCwiczenia6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
    End Sub

End Class
