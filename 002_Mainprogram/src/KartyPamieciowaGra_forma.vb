''' <summary>
''' Exercise 10 of the memory techniques: a spread of cards with their names is shown; once covered,
''' the card shown below must be found among them. The spread and the scoring are KartyPamieciowaGra,
''' which reads the card names from this form and hands the score to PrzydzielPunkty.
''' </summary>
Public Class KartyPamieciowaGra_forma
    Private Const tabela As String = "Techniki_pamieciowe_cwiczenie10"
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    Public Karty_Serca_Nazwy As New List(Of String)
    Public Karty_Wino_Nazwy As New List(Of String)
    Public Karty_zyro_Nazwy As New List(Of String)
    Public Karty_dzwonki_Nazwy As New List(Of String)
    Private gra As New KartyPamieciowaGra
    Private kartyGotowe As Boolean

    ''' <summary>
    ''' The names are read at once, because the description window (also the menu's panel) shows
    ''' them before this form is opened.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        For Each t As String In {"karty_serca", "karty_wino", "karty_dzwonki", "karty_zyro"}
            Szybkosc_czytania_class.Create_tydzien(t)
        Next
        aktualizujNazwyKard()
    End Sub

    ''' <summary>
    ''' Reads the names typed for the cards (hearts, wine, bells, acorns) from the karty_* tables.
    ''' </summary>
    Public Sub aktualizujNazwyKard()
        Szybkosc_czytania_class.aktualizacjaKart(Karty_Serca_Nazwy, Karty_Wino_Nazwy, Karty_dzwonki_Nazwy, Karty_zyro_Nazwy)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Enabled = False
        gra.zaslon()
    End Sub

    Private Sub KartyPamieciowaGra_forma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        If Not kartyGotowe Then
            gra.generujKarty()
            kartyGotowe = True
        End If
        gra.przygotujKarty(CInt(NumericUpDown1.Value), Panel3, 1, PictureBox1, TextBox1, Label2)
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
    End Sub

    ''' <summary>
    ''' Hosted (non-top-level) in random training: one spread at the given level with the names
    ''' just saved by polozeniekart_info, without the Start, description and back buttons.
    ''' </summary>
    Public Sub Start(poziom As Integer)
        Me.Dock = DockStyle.Fill
        Button2.Visible = False
        Button4.Visible = False
        Button5.Visible = False
        Me.Show()
        aktualizujNazwyKard()
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, poziom))
        Button2_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The end of a hosted spread: the score is shown and goes to random training.
    ''' </summary>
    Public Sub createEndPanel(punkty As Integer)
        Label2.Text = punkty.ToString
        Button1.Enabled = False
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
        info_KartyPamieciowaGra.TopLevel = False
        Forma_podstawowa.Controls.Add(info_KartyPamieciowaGra)
        info_KartyPamieciowaGra.Location = New Point((Forma_podstawowa.ClientSize.Width - info_KartyPamieciowaGra.Width) / 2, (Forma_podstawowa.ClientSize.Height - info_KartyPamieciowaGra.Height) / 2)
        info_KartyPamieciowaGra.Show()
        info_KartyPamieciowaGra.BringToFront()
        Me.Enabled = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Refresh_form_techniki_pamieciowe()
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
