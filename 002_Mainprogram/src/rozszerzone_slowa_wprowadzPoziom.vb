''' <summary>
''' A dialog for entering a level for the roszerzone_slowa form. On load it plays a sound and
''' focuses the number box. Confirming with a non-zero value writes it into
''' roszerzone_slowa.Label10, while 0 leaves the label untouched. Every exit, including closing the
''' window directly, sets roszerzone_slowa.Enabled back to True.
''' </summary>
Public Class rozszerzone_slowa_wprowadzPoziom

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        NumericUpDown1.Focus()
        NumericUpDown1.Select()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")

        If NumericUpDown1.Value = 0 Then
            roszerzone_slowa.Enabled = True
            Me.Close()
            Exit Sub
        End If
        roszerzone_slowa.Label10.Text = NumericUpDown1.Value.ToString

        roszerzone_slowa.Enabled = True
        Me.Close()

    End Sub

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        roszerzone_slowa.Enabled = True
    End Sub
End Class
