''' <summary>
''' Exercise 8 of PracaZTekstem: tiles with a word and a reversed word (cwiczenie9_pracaztekstem_Class);
''' the tiles whose lower word is the upper one reversed are to be found. A cleared board is
''' rebuilt larger by Reaktywacja, as in the course's version.
''' </summary>
Public Class cwiczenie9_pracaztekstem
    Private cwiczenie9_pracaztekstem_Class As New cwiczenie9_pracaztekstem_Class
    Private _lewel As Integer
    Private iloscwierszy As Integer
    Private ilosckolumn As Integer

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie2"
        czasCwiczenia = 300
        Label11.Text = "Przeszukiwanie słów"
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Private Sub cwiczenie9_pracaztekstem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(Label10.Text)))
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Protected Overrides Sub Rozpocznij(ByVal poziom As Integer)
        NumericUpDown1.Enabled = False
        _lewel = poziom
        cwiczenie9_pracaztekstem_Class.punkty = 0
        plansza(Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 11), Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8), 5 + Math.Floor(_lewel / 5))
    End Sub

    ''' <summary>
    ''' Called by the class when every matching tile of the board is found.
    ''' </summary>
    Public Sub Reaktywacja()
        plansza(Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 12), Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 9), 5 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 18))
    End Sub

    ''' <summary>
    ''' Boards start at 3 x 3 and grow with the level and the score, capped at what fits in Panel2
    ''' (tiles of 78 x 53 px); dlugosc is the word length (5 to 15).
    ''' </summary>
    Private Sub plansza(ByVal dodatkoweWiersze As Integer, ByVal dodatkoweKolumny As Integer, ByVal dlugosc As Integer)
        Dim wysokoscEkranu As Integer = Panel2.Height - Panel6.Height
        Dim wysokosc_twr As Integer = 3 + dodatkoweWiersze + (_lewel - 1)
        Dim szerokosc_twr As Integer = 3 + dodatkoweKolumny + (_lewel - 1)
        ilosckolumn = Math.Min(szerokosc_twr, Math.Floor((Panel2.Width - 17) / 78))
        iloscwierszy = Math.Min(wysokosc_twr, Math.Floor((wysokoscEkranu - 17) / 53))
        cwiczenie9_pracaztekstem_Class.WygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, Label8, dlugosc, Label4)
        Panel3.Location = New Point(Panel3.Location.X, Panel6.Height + (wysokoscEkranu - Panel3.Height) / 2)
        Panel3.Visible = True
    End Sub

    ''' <summary>
    ''' The saved level rises by one per 8 points, as in the course's version.
    ''' </summary>
    Protected Overrides Function Punkty() As Integer
        lewel = _lewel + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8)
        Return cwiczenie9_pracaztekstem_Class.punkty
    End Function

    Protected Overrides Sub Zatrzymaj()
        Panel3.Visible = False
        NumericUpDown1.Enabled = True
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        MsgBox("Zdobyto punktów: " & pkt.ToString)
    End Sub
End Class
