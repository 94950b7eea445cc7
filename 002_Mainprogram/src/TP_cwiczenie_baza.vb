''' <summary>
''' Common frame of the standalone memory-technique exercises opened from Techniki_pamieciowe2: the
''' top bar (title, level, Start, points, description, back) above Panel2, where each exercise
''' form puts its board. Each form sets its own title and highest level.
''' </summary>
Public Class TP_cwiczenie_baza
End Class
