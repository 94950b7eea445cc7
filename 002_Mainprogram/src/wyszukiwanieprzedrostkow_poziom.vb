''' <summary>
''' Level-entry dialog. On load it plays a sound and focuses NumericUpDown1. Button1 plays a sound,
''' copies a non-zero value into the PzT_wyszukiwanieprzedrostkow form's Label10 (a zero leaves it
''' unchanged), and then closes. Closing by any path runs the FormClosed handler, which re-enables
''' that form.
''' </summary>
Public Class wyszukiwanieprzedrostkow_poziom

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        NumericUpDown1.Focus()
        NumericUpDown1.Select()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If NumericUpDown1.Value = 0 Then
            PzT_wyszukiwanieprzedrostkow.Enabled = True
            Me.Close()


        Else
            PzT_wyszukiwanieprzedrostkow.Label10.Text = NumericUpDown1.Value.ToString()
            PzT_wyszukiwanieprzedrostkow.Enabled = True
            Me.Close()
        End If
    End Sub


    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        PzT_wyszukiwanieprzedrostkow.Enabled = True

    End Sub
End Class
