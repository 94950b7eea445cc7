''' <summary>
''' Reads a number from NumericUpDown1 and, when Button1 is pressed, copies it into Label10 of
''' Odnajdowanie_slowa_cwiczenie1. A value of 0 leaves Label10 unchanged. Every way of closing,
''' including the button, re-enables the exercise form.
''' </summary>
Public Class odnajdowanie_slow_wprowadzpoziom

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        ' Focusing and selecting the number box lets the user type straight away without clicking
        ' it.
        NumericUpDown1.Focus()
        NumericUpDown1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If NumericUpDown1.Value = 0 Then
            Odnajdowanie_slowa_cwiczenie1.Enabled = True

            Me.Close()
        Else
            Odnajdowanie_slowa_cwiczenie1.Label10.Text = NumericUpDown1.Value.ToString()
            Odnajdowanie_slowa_cwiczenie1.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Odnajdowanie_slowa_cwiczenie1.Enabled = True
    End Sub
End Class
