''' <summary>
''' Exercise 4 of the memory techniques: a figure of squares is shown for a while and must then be
''' drawn again from memory. The figure, the drawing board and the scoring are the dzien1_zadanie1
''' control; the run ends when its chances are used up.
''' </summary>
Public Class TechnikiPamieciowe_ukladanieKwadratow
    Private Const tabela As String = "Techniki_pamieciowe_UkladanieObrazkow"
    Private WithEvents cwiczenie As New dzien1_zadanie1
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private maski As New List(Of Control)
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer


    Private Sub TechnikiPamieciowe_ukladanieKwadratow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        PrzydzielPunkty(CInt(Math.Floor(Val(cwiczenie.Label2.Text))))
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
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
