''' <summary>
''' Asks for a level number. On load it plays a sound and puts the cursor in NumericUpDown1. The
''' button plays a sound, copies a nonzero value into Label10 of Cwiczenie10_listaslow (a zero
''' leaves that label unchanged), and closes the form; closing refocuses that form.
''' </summary>
Public Class pzt_cwicznie10_wp
    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-sampler-7422_hifi.wav")
        NumericUpDown1.Focus()
        NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If NumericUpDown1.Value = 0 Then
            Me.Close()
        Else
            Cwiczenie10_listaslow.Label10.Text = NumericUpDown1.Value.ToString
            Me.Close()
        End If
    End Sub

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cwiczenie10_listaslow.Focus()
    End Sub
End Class
