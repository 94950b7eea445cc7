''' <summary>
''' Exercise 7 of PracaZTekstem (scattered words): the letters of a word of the chosen length are
''' shuffled (DopasowanieSlowZdan_Class) and the word is typed back. Level 1 uses 4-letter words;
''' every five words in a row raise the length by one. A word missed three times is shown and
''' replaced.
''' </summary>
Public Class DopasowanieSlowZdan
    Private DopasowanieSlowZdan_Class As New DopasowanieSlowZdan_Class
    Private dlugosc As Integer
    Private szanse As Integer
    Private zRzedu As Integer
    Private zdobyte As Integer

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie8"
        Label11.Text = "Rozsypane słowa"
    End Sub

    ''' <summary>
    ''' No level dialog exists for this exercise: the level is picked in NumericUpDown1, whose
    ''' limits (1 to 17, i.e. 4- to 20-letter words) handle a wrong entry.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Private Sub DopasowanieSlowZdan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(Label10.Text)))
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Protected Overrides Sub Rozpocznij(ByVal poziom As Integer)
        NumericUpDown1.Enabled = False
        dlugosc = Math.Max(4, Math.Min(20, poziom + 3))
        zdobyte = 0
        zRzedu = 0
        noweSlowo()
    End Sub

    Private Sub noweSlowo()
        szanse = 3
        Label5.Text = szanse.ToString
        TextBox1.BackColor = Color.White
        TextBox2.Text = ""
        DopasowanieSlowZdan_Class.WybierzSlowo(dlugosc, TextBox1)
        TextBox2.Focus()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sprawdz()
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            sprawdz()
        End If
    End Sub

    Private Sub sprawdz()
        ' Only while a run is on (Start disabled) is there a word to check.
        If Button1.Enabled Then Exit Sub
        If DopasowanieSlowZdan_Class.Sprawdz(TextBox2) Then
            ' A word is worth its length minus 3, i.e. the level it belongs to.
            zdobyte += dlugosc - 3
            Label8.Text = zdobyte.ToString
            zRzedu += 1
            If zRzedu = 5 AndAlso dlugosc < 20 Then
                dlugosc += 1
                lewel = dlugosc - 3
                Label10.Text = lewel.ToString
                zRzedu = 0
            End If
            noweSlowo()
        Else
            szanse -= 1
            Label5.Text = szanse.ToString
            TextBox1.BackColor = Color.Tomato
            If szanse = 0 Then
                zRzedu = 0
                TextBox1.Text = DopasowanieSlowZdan_Class.slowo
                Application.DoEvents()
                Threading.Thread.Sleep(1000)
                noweSlowo()
            End If
        End If
    End Sub

    Protected Overrides Function Punkty() As Integer
        Return zdobyte
    End Function

    Protected Overrides Sub Zatrzymaj()
        NumericUpDown1.Enabled = True
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        MsgBox("Zdobyto punktów: " & pkt.ToString)
    End Sub
End Class
