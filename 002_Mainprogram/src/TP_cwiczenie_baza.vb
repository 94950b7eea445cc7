''' <summary>
''' Common frame of the standalone memory-technique exercises opened from Techniki_pamieciowe2: the
''' top bar (title, level, Start, points, description, back) above Panel2, where each exercise
''' form puts its board. Each form sets its own title and highest level.
''' </summary>
Public Class TP_cwiczenie_baza
    ''' <summary>
    ''' Back: the section shows the results saved in the exercise (each form's own handler
    ''' unlocks the main window and closes the form).
    ''' </summary>
    Private Sub Powrot_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Menu_glowne.Refresh_form_techniki_pamieciowe()
    End Sub
End Class
