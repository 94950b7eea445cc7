''' <summary>
''' Scales an exercise's controls when its window is smaller than the size it was drawn for.
''' FindAllControls remembers every control inside the container with its bounds and font size at
''' that moment; ResizeAllControlsproc then multiplies those by the given factors. A control whose
''' Name contains "_nieRes" keeps its size and place (its children are still scaled), and the
''' container itself is left as it is.
''' </summary>
Public Class Resizer
    Private Structure StanKontrolki
        Public Kontrolka As Control
        Public Granice As Rectangle
        Public RozmiarCzcionki As Single
    End Structure

    Private ReadOnly zapamietane As New List(Of StanKontrolki)

    Public Sub FindAllControls(ByVal kontener As Control)
        zapamietane.Clear()
        Zbierz(kontener)
    End Sub

    Private Sub Zbierz(ByVal rodzic As Control)
        For Each ctl As Control In rodzic.Controls
            zapamietane.Add(New StanKontrolki With {.Kontrolka = ctl, .Granice = ctl.Bounds, .RozmiarCzcionki = ctl.Font.Size})
            Zbierz(ctl)
        Next
    End Sub

    ''' <summary>
    ''' wspX scales left and width, wspY top, height and the font. With tylkoPolozenie only the
    ''' places move and sizes stay.
    ''' </summary>
    Public Sub ResizeAllControlsproc(ByVal kontener As Control, ByVal wspX As Double, ByVal wspY As Double, ByVal tylkoPolozenie As Boolean)
        kontener.SuspendLayout()
        For Each stan As StanKontrolki In zapamietane
            If stan.Kontrolka.Name.Contains("_nieRes") Then Continue For
            Dim g As Rectangle = stan.Granice
            If tylkoPolozenie Then
                stan.Kontrolka.Location = New Point(CInt(g.X * wspX), CInt(g.Y * wspY))
            Else
                stan.Kontrolka.Bounds = New Rectangle(CInt(g.X * wspX), CInt(g.Y * wspY), CInt(g.Width * wspX), CInt(g.Height * wspY))
                If stan.RozmiarCzcionki * wspY > 1 Then
                    stan.Kontrolka.Font = New Font(stan.Kontrolka.Font.FontFamily, CSng(stan.RozmiarCzcionki * wspY), stan.Kontrolka.Font.Style, GraphicsUnit.Point)
                End If
            End If
        Next
        kontener.ResumeLayout()
    End Sub
End Class
