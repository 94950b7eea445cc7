''' <summary>
''' Dialog for choosing a level: on load, focus goes to NumericUpDown1, and the button copies a
''' non-zero value into Label11 of poszerzaniePolaWidzenia_cwiczenie1 before closing. Both button
''' paths and FormClosed re-enable that form, so closing the window any other way also returns
''' control to it.
''' </summary>
Public Class PPW_cwiczenie1_wprowpoz


   
    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        NumericUpDown1.Focus()
        NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")

        ' Zero counts as no choice, so Label11 keeps its previous level.
        If NumericUpDown1.Value = 0 Then
            poszerzaniePolaWidzenia_cwiczenie1.Enabled = True
            Me.Close()
        Else
            poszerzaniePolaWidzenia_cwiczenie1.Label11.Text = NumericUpDown1.Value.ToString
            poszerzaniePolaWidzenia_cwiczenie1.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        poszerzaniePolaWidzenia_cwiczenie1.Enabled = True
    End Sub

End Class
