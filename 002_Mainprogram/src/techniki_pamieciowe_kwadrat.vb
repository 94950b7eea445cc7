''' <summary>
''' Exercise 2 of the memory techniques: a grid of squares with digits (or letters) is shown, then
''' covered, and the squares must be filled back. The grid and the scoring are the dzien1_zadanie5
''' control with techniki_pamieciowe_kwadraty_class, which hands each round's score to PrzydzielPunkty.
''' </summary>
Public Class techniki_pamieciowe_kwadrat
    Private Const tabela As String = "Techniki_pamieciowe_KwadratyPamieciowe"
    Private WithEvents cwiczenie As New dzien1_zadanie5
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    ''' <summary>
    ''' "Zweryfikuj"/"Następny"; the logic disables it once a run is scored.
    ''' </summary>
    Public ReadOnly Property Button3 As Button
        Get
            Return cwiczenie.Button3
        End Get
    End Property

    Private Sub techniki_pamieciowe_kwadrat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        Panel2.Controls.Add(cwiczenie)
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
        ' The description with the progress charts opens by itself on the first run.
        If daty.Count = 0 Then Me.BeginInvoke(New MethodInvoker(AddressOf pokazOpis))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        cwiczenie.start(CInt(NumericUpDown1.Value), CheckBox1.Checked)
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

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        pokazOpis()
    End Sub

    ''' <summary>
    ''' Opens the exercise's description window over it; its "understood" button enables this
    ''' form again.
    ''' </summary>
    Private Sub pokazOpis()
        Informacje_kwadraty.TopLevel = False
        Forma_podstawowa.Controls.Add(Informacje_kwadraty)
        Informacje_kwadraty.Location = New Point((Forma_podstawowa.ClientSize.Width - Informacje_kwadraty.Width) / 2, (Forma_podstawowa.ClientSize.Height - Informacje_kwadraty.Height) / 2)
        Informacje_kwadraty.Show()
        Informacje_kwadraty.BringToFront()
        Me.Enabled = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Refresh_form_techniki_pamieciowe()
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
