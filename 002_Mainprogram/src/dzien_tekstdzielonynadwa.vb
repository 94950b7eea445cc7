''' <summary>
''' Button1 clears the panel of dzien4 (when dzien is 1) or dzien2 (when 0), puts a disabled,
''' stretched image in its PictureBox2, re-enables that form and closes this one.
''' </summary>
Public Class dzien_tekstdzielonynadwa
    Public dzien As Integer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Any other dzien value does nothing, leaving this form open.
        If dzien = 1 Then

            dzien4.Panel3_nieRes.Controls.Clear()
            dzien4.PictureBox2.Enabled = False
            dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            dzien4.Enabled = True
            Me.Close()


        ElseIf dzien = 0 Then
            dzien2.Panel3_nieRes.Controls.Clear()
            dzien2.PictureBox2.Enabled = False
            dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            dzien2.Enabled = True
            Me.Close()

        End If
    End Sub
End Class
