''' <summary>
''' Exercise 4 of PracaZTekstem: a word flashes, then nine pictures; the pictures named by the word
''' are to be clicked (slowo_obrazek_Class). The sixth mistake ends the run through PrzydzielPunkty.
''' </summary>
Public Class Slowo_obrazek
    Private slowo_obrazek_Class As New slowo_obrazek_Class
    ''' <summary>
    ''' Level 1 to 12; slowo_obrazek_Class reads it for the bonus of a correct pick.
    ''' </summary>
    Public poziom As Integer = 1
    Private seria As Integer = 0
    Private _tick As Integer = 0

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie5"
        ' No time bar: the run lasts until the sixth mistake.
        czasCwiczenia = 0
        Label11.Text = "Słowo obrazek"
        Panel4.Visible = False
        slowo_obrazek_Class.generuj(Label8, PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8, PictureBox9)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Private Sub Slowo_obrazek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(Label10.Text)))
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Private Function obrazki() As PictureBox()
        Return New PictureBox() {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8, PictureBox9}
    End Function

    Private Sub wyczysc()
        For Each p As PictureBox In obrazki()
            p.Enabled = False
            p.Image = Nothing
            p.BackColor = Color.FromArgb(85, 164, 235)
        Next
    End Sub

    Protected Overrides Sub Rozpocznij(ByVal p As Integer)
        NumericUpDown1.Enabled = False
        poziom = p
        slowo_obrazek_Class.punkty = 0
        slowo_obrazek_Class.skucha = 0
        Label2.Text = "6"
        Label3.Text = ""
        seria = 0
        wyczysc()
        Timer3.Interval = Math.Max(10, 200 - 10 * poziom)
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Four flashes of a dash, then the pictures and the word, which Timer3 hides again.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If _tick < 4 Then
            Label3.ForeColor = If(_tick Mod 2 = 0, Color.Red, Color.YellowGreen)
            Label3.Text = "-"
            _tick += 1
            Exit Sub
        End If
        Timer2.Stop()
        _tick = 0
        Label3.ForeColor = Color.Black
        Label3.Text = ""
        slowo_obrazek_Class.zaczynamyLosowanie(PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8, PictureBox9)
        For Each o As PictureBox In obrazki()
            o.Enabled = True
        Next
        slowo_obrazek_Class.LosujIWyswietlSlowo(Label3, poziom, seria)
        Timer3.Start()
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        Label3.Text = ""
    End Sub

    ''' <summary>
    ''' Next round, called by slowo_obrazek_Class once every click of the round is used.
    ''' </summary>
    Public Sub refresh_obrazek()
        Timer5.Start()
    End Sub

    ''' <summary>
    ''' Every 31st round raises the level, up to 12, as in the course's version.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        wyczysc()
        If seria = 30 Then
            If poziom + 1 <= 12 Then
                poziom += 1
                lewel = poziom
                Label10.Text = poziom.ToString
            End If
            seria = 0
        Else
            seria += 1
        End If
        Timer3.Interval = Math.Max(10, 200 - 10 * poziom)
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' End of the run (the sixth mistake): saves and shows the points.
    ''' </summary>
    Public Sub PrzydzielPunkty(ByVal pkt As Integer)
        Zakoncz(pkt)
    End Sub

    Protected Overrides Sub Zatrzymaj()
        Timer2.Stop()
        Timer3.Stop()
        Timer5.Stop()
        _tick = 0
        wyczysc()
        NumericUpDown1.Enabled = True
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        MsgBox("Zdobyto punktów: " & pkt.ToString)
    End Sub
End Class
