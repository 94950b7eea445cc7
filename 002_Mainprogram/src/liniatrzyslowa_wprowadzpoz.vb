''' <summary>
''' Asks for a number through NumericUpDown1, playing a sound on load and on confirm; a nonzero
''' value is written as text into LiniaItrzySlowa.Label11.
''' </summary>
Public Class liniatrzyslowa_wprowadzpoz

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        Me.NumericUpDown1.Focus()
        Me.NumericUpDown1.Select()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' Zero works as cancel: with value 0 the form closes and Label11 keeps its old text.
        If Me.NumericUpDown1.Value = 0 Then
            LiniaItrzySlowa.Enabled = True
            Me.Close()
            Exit Sub
        End If

        LiniaItrzySlowa.Label11.Text = Me.NumericUpDown1.Value.ToString
        LiniaItrzySlowa.Enabled = True
        Me.Close()
    End Sub

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Also covers closing from the title bar, which skips Button1_Click.
        LiniaItrzySlowa.Enabled = True
    End Sub

End Class
