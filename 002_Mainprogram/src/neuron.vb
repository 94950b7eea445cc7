''' <summary>
''' Exercise 11 of the memory techniques: find all tiles hiding the same symbol; a wrong pick covers
''' some found ones again, and the points to win count down each second. The board and the scoring
''' are Neuron_class, which hands the score to PrzydzielPunkty.
''' </summary>
Public Class neuron
    Private Const tabela As String = "Techniki_pamieciowe_cwiczenie11"
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    Private plansza As New Neuron_class

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        plansza.poddajeSie()
    End Sub

    Private Sub neuron_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
        ' The description with the progress charts opens by itself on the first run (hosted in
        ' random training, its dialog has shown it).
        If daty.Count = 0 AndAlso losowe_dialog_baza.Gospodarz(Me) Is Nothing Then Me.BeginInvoke(New MethodInvoker(AddressOf pokazOpis))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        plansza.tworzyNowaPlansze(Panel3, CInt(NumericUpDown1.Value), Panel4, Panel5, Label5, Label6)
        Button1.Enabled = True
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
        Button1.Enabled = False
    End Sub

    ''' <summary>
    ''' Hosted (non-top-level) in random training: one board at the given level, started by
    ''' Neuron_dialog, without the Start, description and back buttons.
    ''' </summary>
    Public Sub Start(poziom As Integer)
        Me.Dock = DockStyle.Fill
        Button2.Visible = False
        Button4.Visible = False
        Button5.Visible = False
        Me.Show()
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, poziom))
        Button2_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The end of a hosted board: the score is shown and goes to random training. Only the first
    ''' report of a board counts.
    ''' </summary>
    Public Sub koniecGry(punkty As Integer)
        If Not Button1.Enabled Then Exit Sub
        Button1.Enabled = False
        Label2.Text = punkty.ToString
        losowe_dialog_baza.ZglosWynik(Me, punkty, tabela, CInt(NumericUpDown1.Value))
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        pokazOpis()
    End Sub

    ''' <summary>
    ''' Opens the exercise's description window over it; its "understood" button enables this
    ''' form again.
    ''' </summary>
    Private Sub pokazOpis()
        neuron_info.TopLevel = False
        Forma_podstawowa.Controls.Add(neuron_info)
        neuron_info.Location = New Point((Forma_podstawowa.ClientSize.Width - neuron_info.Width) / 2, (Forma_podstawowa.ClientSize.Height - neuron_info.Height) / 2)
        neuron_info.Show()
        neuron_info.BringToFront()
        Me.Enabled = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Refresh_form_techniki_pamieciowe()
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
