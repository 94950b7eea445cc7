''' <summary>
''' Host window of Tekst_z_linia_stary: Label11 holds the level its level dialog writes, Label10 the best
''' score, proc the scale (1 = designer size) the hosted control reads.
''' </summary>
Public Class poszerzanie_pola_widzenia_tekst_z_linia
    Public lewel As Integer = 1
    Public najwiecejPunktow As Integer = 0
    Public proc As Double = 1
    Public StaraWersja As New Tekst_z_linia_stary

    Private Sub poszerzanie_pola_widzenia_tekst_z_linia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StaraWersja.Dock = DockStyle.Fill
        Panel4_nieRes.Controls.Add(StaraWersja)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
