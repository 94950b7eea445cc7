''' <summary>
''' Host window of PPW_cwiczenie1_stare (or PPW_cwiczenie1_nowe): Label11 holds the level its level dialog writes, Label10 the best
''' score, proc the scale (1 = designer size) the hosted control reads.
''' </summary>
Public Class poszerzaniePolaWidzenia_cwiczenie1
    Public lewel As Integer = 1
    Public najwiecejPunktow As Integer = 0
    Public proc As Double = 1
    Public StaraWersja As New PPW_cwiczenie1_stare
    Public NowaWersja As New PPW_cwiczenie1_nowe

    Private Sub poszerzaniePolaWidzenia_cwiczenie1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StaraWersja.Dock = DockStyle.Fill
        Panel4_nieRes.Controls.Add(StaraWersja)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
