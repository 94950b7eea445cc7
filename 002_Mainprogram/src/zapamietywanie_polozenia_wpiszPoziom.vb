''' <summary>
''' Dialog for entering a level in the zapamietywanie_polozenia form, which stays disabled while it
''' is open; closing it always re-enables that form.
''' </summary>
Public Class zapamietywanie_polozenia_wpiszPoziom

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(sender As Object, e As EventArgs) Handles Me.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-soundauthor-7422_hifi.wav")
        Me.NumericUpDown1.Focus()
        Me.NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' A zero value leaves the level label unchanged; any other value is written to Label10 as
        ' text.
        If NumericUpDown1.Value = 0 Then

            zapamietywanie_polozenia.Enabled = True
            Me.Close()
        Else
            zapamietywanie_polozenia.Label10.Text = NumericUpDown1.Value.ToString
            zapamietywanie_polozenia.Enabled = True
            Me.Close()


        End If
    End Sub

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        zapamietywanie_polozenia.Enabled = True
    End Sub
End Class
