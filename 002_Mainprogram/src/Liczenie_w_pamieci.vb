''' <summary>
''' Exercise 3 of the memory techniques: a board of pictures is shown for a while, then the pictures
''' must be ordered by how many times each appeared. The board and the scoring are the
''' dzien2_liczeniewPamieci control with Liczenie_w_pamieci_Class; the run ends after three mistakes.
''' </summary>
Public Class Liczenie_w_pamieci
    Private Const tabela As String = "Techniki_pamieciowe_LiczenieWPamieci"
    Private WithEvents cwiczenie As New dzien2_liczeniewPamieci
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private maski As New List(Of Control)
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer


    Private Sub Liczenie_w_pamieci_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        Panel2.Controls.Add(cwiczenie)
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        ' The result panel of the previous run is taken off the exercise before it starts again.
        For Each m As Control In maski
            cwiczenie.Controls.Remove(m)
        Next
        maski.Clear()
        cwiczenie.start(CInt(NumericUpDown1.Value))
    End Sub

    ''' <summary>
    ''' The exercise control ends a run by covering itself with its result panel (a Fill-docked
    ''' panel); the score is read from its points label once that has been filled in.
    ''' </summary>
    Private Sub cwiczenie_ControlAdded(sender As Object, e As ControlEventArgs) Handles cwiczenie.ControlAdded
        If e.Control.Dock = DockStyle.Fill Then
            maski.Add(e.Control)
            Me.BeginInvoke(New MethodInvoker(AddressOf koniec))
        End If
    End Sub

    Private Sub koniec()
        PrzydzielPunkty(CInt(Math.Floor(Val(cwiczenie.Label5.Text))))
    End Sub

    ''' <summary>
    ''' Shows the score of a finished run and saves it as today's result of this exercise (the
    ''' best of the day is kept, with the level it was reached at).
    ''' </summary>
    Public Sub PrzydzielPunkty(punkty As Integer)
        Label2.Text = punkty.ToString
        Label2.ForeColor = If(punkty > najwiecejPunktow, Color.LightGreen, Color.White)
        If punkty > najwiecejPunktow Then najwiecejPunktow = punkty
        Dim wynik As Integer = punkty
        Wykresy_postepu_Class.na_exicie(wynik, data_najwiekszaZBazy, tabela, CInt(NumericUpDown1.Value))
        If punkty > 0 Then data_najwiekszaZBazy = Forma_podstawowa.data
        ' The points window enables this form again when it is closed.
        liczenie_w_pamieci_punkty.pkt = punkty
        liczenie_w_pamieci_punkty.dobrze = punkty > 0 AndAlso punkty >= najwiecejPunktow
        liczenie_w_pamieci_punkty.TopLevel = False
        Forma_podstawowa.Controls.Add(liczenie_w_pamieci_punkty)
        liczenie_w_pamieci_punkty.Location = New Point((Forma_podstawowa.ClientSize.Width - liczenie_w_pamieci_punkty.Width) / 2, (Forma_podstawowa.ClientSize.Height - liczenie_w_pamieci_punkty.Height) / 2)
        liczenie_w_pamieci_punkty.Show()
        liczenie_w_pamieci_punkty.BringToFront()
        Me.Enabled = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
