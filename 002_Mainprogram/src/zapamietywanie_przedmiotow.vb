''' <summary>
''' Exercise 7 of the memory techniques: a list of pictured objects with their names is shown for a
''' while, then the names must be typed back. The list, the check and the scoring are
''' zapamietywanie_przedmiotow_Class, which moves the level with poziomUp/refresher and hands the
''' final score to PrzydzielPunkty after the third failed round.
''' </summary>
Public Class zapamietywanie_przedmiotow
    Private Const tabela As String = "Techniki_pamieciowe_cwiczenie7"
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    Private przedmioty As New zapamietywanie_przedmiotow_Class
    ''' <summary>
    ''' Set by the logic before refresher: True after a good round (next level), False after a
    ''' failed one (level down).
    ''' </summary>
    Public poziomUp As Boolean
    Private poziom As Integer

    ''' <summary>
    ''' Starts the next round after a check, one level up or down.
    ''' </summary>
    Public Sub refresher()
        If poziomUp Then
            poziom += 1
        ElseIf poziom > 1 Then
            poziom -= 1
        End If
        runda()
    End Sub

    Private Sub runda()
        Panel4.Controls.Clear()
        przedmioty.zaczynamyLosowanie(Panel3, poziom, Label2, 1)
        Button1.Enabled = True
        ' Two seconds per object to look at the list.
        Timer1.Interval = (3 + poziom) * 2000
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ukryj()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ukryj()
    End Sub

    ''' <summary>
    ''' Covers the list: each row becomes a text box for the name, with the check button below.
    ''' </summary>
    Private Sub ukryj()
        Timer1.Stop()
        Button1.Enabled = False
        przedmioty.Ukryj(Panel3, Panel4)
    End Sub

    Private Sub zapamietywanie_przedmiotow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        ' A day shows it as soon as it is added after its intro (ZapamietywanieZnaczkow_dialog),
        ' which has to stay in front.
        If losowe_dialog_baza.Gospodarz(Me) IsNot Nothing Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.SendToBack))
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        poziom = CInt(NumericUpDown1.Value)
        przedmioty.szanse = 3
        przedmioty.punkty = 0
        runda()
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
        Timer1.Stop()
        Button1.Enabled = False
        Panel4.Controls.Clear()
    End Sub

    ''' <summary>
    ''' Hosted (non-top-level) in random training or day 8/19: a run from the given level, started
    ''' by ZapamietywanieZnaczkow_dialog, without the Start and back buttons.
    ''' </summary>
    Public Sub Start(poziomStartowy As Integer)
        Me.Dock = DockStyle.Fill
        Button2.Visible = False
        Button5.Visible = False
        Me.Show()
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, poziomStartowy))
        Button2_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The end of a hosted run: the score is shown and goes to random training or the day.
    ''' </summary>
    Public Sub createEndPanel(punkty As Integer)
        Label2.Text = punkty.ToString
        Timer1.Stop()
        Button1.Enabled = False
        Panel4.Controls.Clear()
        losowe_dialog_baza.ZglosWynik(Me, punkty, tabela, CInt(NumericUpDown1.Value))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Refresh_form_techniki_pamieciowe()
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
