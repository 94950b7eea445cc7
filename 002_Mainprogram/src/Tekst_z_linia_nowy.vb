''' <summary>
''' A full-size word-memory exercise screen that fills and follows its parent container's client
''' area. A round works as a chain of timers: Timer3 blinks two labels, then generujLiczby shows the
''' next entry from LiniaTrzySlowa_nm.slowoL, and Timer2 hides it by turning it white and enables
''' the text box. The player's answer, from Enter or Button3, is graded by checker and counted, and
''' Timer4 then restarts the blinking for the next entry. When the whole list has been shown, the
''' level is kept, raised, repeated or lowered through Button2, Button4 or Timer5. Separately,
''' Timer1 slides Panel6 left one pixel per tick as a time bar, and when it runs out every timer is
''' stopped and the score is passed to PrzydzielPunkty.
''' </summary>
Public Class Tekst_z_linia_nowy
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Forces this control to cover the parent's whole client area. It also runs on the control's
    ''' own Resize, so any size change that doesn't match the parent is immediately undone.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If (Me.Parent IsNot Nothing) Then
            Me.Left = 0
            Me.Width = Parent.ClientSize.Width
            Me.Height = Parent.ClientSize.Height
        End If
    End Sub
    Dim _lastParent As Control
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles MyBase.ParentChanged
        ' Unhooks the previous parent first, so the old container no longer resizes this control
        ' and the handler is never attached twice.
        If (_lastParent IsNot Nothing) Then _
        RemoveHandler _lastParent.Resize,
        AddressOf Osiagniecia_Resize
        ' Remembered so the handler can be removed on the next parent change, because Me.Parent
        ' already points to the new parent here.
        _lastParent = Me.Parent
        If (Me.Parent IsNot Nothing) Then
            AddHandler Me.Parent.Resize,
            AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    Private LiniaTrzySlowa_nm As New Main_program.PPW_tekstZlinia_nm()
    Private slowaLiterowe As Integer
    Private poziom As Integer
    Private trzyWielkosci As Integer
    ''' <summary>
    ''' Shared measuring font for the word label. Button1 replaces it with the user's choice, capped
    ''' at size 30.
    ''' </summary>
    Public FontStandard As New Font("Arial", 21.75, FontStyle.Bold)
    ''' <summary>
    ''' Pixel difference between "BBB" in the chosen font and the label's text in the previous font,
    ''' set by Button1. SzerokoscWysokows and SzerokoscWysokows2 add twice this value to their
    ''' widths.
    ''' </summary>
    Private zmiennawielkoscitekstu As Integer = 1
    Private szerokoscTekstu As Size
    Dim Resizer As New Resizer
    Private Sub dzien1_zadanie2_nw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A proc of 1 means no scaling. Otherwise every control is scaled by proc, and the bottom
        ' panels are re-anchored 5 px from the form edges, with Panel14 placed just right of
        ' Panel4.
        If LiniaItrzySlowa.proc <> 1 Then
            Resizer.FindAllControls(LiniaItrzySlowa.NowaWersja)
            Resizer.ResizeAllControlsproc(LiniaItrzySlowa.NowaWersja, LiniaItrzySlowa.proc, LiniaItrzySlowa.proc, False)
            Panel4.Location = New Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Me.Height - Panel4.Height - 5)
            Panel9.Location = New Point(Me.Width - Panel9.Width - 5, Me.Height - Panel4.Height - 5)
            Panel7.Location = New Point(2, 2)
        End If
        ' Lets pending window messages be processed before the panel sizes and positions below are
        ' read.
        Application.DoEvents()
        ' Centres Panel1 horizontally, and vertically within the space above Panel4.
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height) / 2)
        Label8_nieRes.Font = FontStandard


        'zapelnienie szerokości
        Dim p As Integer = Math.Floor(LiniaItrzySlowa.Label11.Text / 10) 'dziesiatki
        Dim j As Integer = LiniaItrzySlowa.Label11.Text - (p * 10) 'jedynki
        ' Width grows with the tens and units of the level text. For example, "23" gives p=2 and
        ' j=3, so 300 + (30+10)*4 + 20 = 480.
        Panel3_nieRes.Width = 300 + ((30 + (p * 5)) * (j + 1)) + 20
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

        Dim tekst As String = Label8_nieRes.Text
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)

        ' Label11.Text is converted implicitly to Integer here, so it must hold a number.
        poziom = LiniaItrzySlowa.Label11.Text
        Panel1_nieRes.Visible = True
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
    End Sub
    ''' <summary>
    ''' Regenerates the rows for the given level before measuring. Entry 2 of slowoL serves as the
    ''' reference width, so the list needs at least three entries.
    ''' </summary>
    Public Sub szerokosc(lewel As Integer)
        Me.LiniaTrzySlowa_nm.generujIloscWierszy(lewel)
        Dim sl = Me.LiniaTrzySlowa_nm.slowoL(2)

        szerokoscTekstu = TextRenderer.MeasureText(sl, FontStandard)
        SzerokoscWysokows3(szerokoscTekstu.Width)
    End Sub
    ''' <summary>
    ''' Same as szerosc, but it keeps the current rows; callers run generujIloscWierszy themselves
    ''' first.
    ''' </summary>
    Public Sub szerokosc2()

        Dim sl = Me.LiniaTrzySlowa_nm.slowoL(2)

        szerokoscTekstu = TextRenderer.MeasureText(sl, FontStandard)
        SzerokoscWysokows3(szerokoscTekstu.Width)
    End Sub
    ''' <summary>
    ''' Resets the counters, score, error count and blink state, hides and disables input, and
    ''' restarts the time bar from x=0 and the blink cycle. Timer1 is stopped before Panel6 moves,
    ''' so no tick shifts it mid-reset.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer)
        Me.Timer1.Stop()
        Me.Panel6.Location = New Point(0, 0)
        Me.poziom = lewel
        Me.LiniaTrzySlowa_nm.generujIloscWierszy(Me.poziom)
        Me.licznik = 0
        Me.pytanieczyzwiekszycPoziom = False
        Me.trzyWielkosci = 0
        Me.niepoprawne = 0
        Me.LiniaTrzySlowa_nm.punkty = 0

        Me.Button2_nieRes.Enabled = False
        Me.Button4_nieRes.Enabled = False
        Me.Button3_nieRes.Enabled = False
        Me.Timer3.Stop()
        Me.TextBox1_nieRes.Enabled = False
        Me.Button3_nieRes.Visible = False
        Me.TextBox1_nieRes.Visible = False
        Me.timer_migaka_kropki = 0
        Me.migawka = True
        Me.Label3.Text = Me.poziom.ToString
        Me.Label8_nieRes.ForeColor = Color.Black
        Me.Label8_nieRes.Text = "-"
        Me.Button3_nieRes.Visible = True
        Me.TextBox1_nieRes.Visible = True
        Me.Timer1.Start()
        Me.Timer3.Start()

    End Sub
    ''' <summary>
    ''' Blink tick counter and toggle phase for Timer3. Every restart path resets both.
    ''' </summary>
    Private timer_migaka_kropki As Integer = 0, migawka As Boolean = True
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        ' Ticks 1 to 7 alternate the label colours. On the eighth tick the counter reaches 7, the
        ' blinking stops and the next word is shown.
        If Me.timer_migaka_kropki >= 7 Then
            Me.Timer3.Stop()


            Me.Label8_nieRes.ForeColor = Color.Black
            Me.Label5_nieRes.ForeColor = Color.Red
            generujLiczby()

        Else
            If Me.migawka = True Then
                Me.Label8_nieRes.ForeColor = Color.Black
                Me.Label5_nieRes.ForeColor = Color.Red
                Me.migawka = False

            Else
                Me.Label5_nieRes.ForeColor = Color.Green
                Me.Label8_nieRes.ForeColor = Color.Red
                Me.migawka = True

            End If
            Me.timer_migaka_kropki += 1

        End If

    End Sub

    ''' <summary>
    ''' licznik is the index of the next entry to show. licznik2 is the index of the entry just
    ''' shown, which checker grades. pytanieczyzwiekszycPoziom turns True once the last entry of the
    ''' list has been shown.
    ''' </summary>
    Private licznik As Integer
    Private licznik2 As Integer
    Private pytanieczyzwiekszycPoziom As Boolean
    Private Sub generujLiczby()

        ' Panel widths follow entry 2 rather than the displayed word, so the layout stays fixed
        ' for the whole list.
        Dim sl = Me.LiniaTrzySlowa_nm.slowoL(2)

        szerokoscTekstu = TextRenderer.MeasureText(sl.ToString, FontStandard)
        SzerokoscWysokows3(szerokoscTekstu.Width)
        Me.Label8_nieRes.Text = Me.LiniaTrzySlowa_nm.slowoL(licznik).ToString
        licznik2 = licznik
        licznik += 1

        ' With 5 entries, showing index 4 moves licznik to 5, which sets the end-of-list flag and
        ' wraps licznik back to 0.
        If Me.licznik = Me.LiniaTrzySlowa_nm.slowoL.Count Then
            Me.pytanieczyzwiekszycPoziom = True
            licznik = 0

        End If

        ' Timer2 controls how long the word stays visible before zaslon hides it.
        Me.Timer2.Start()
    End Sub
    Private Timer2_ttik As Integer = 0


    ''' <summary>
    ''' Sizes the panels from the level number plus the font adjustment. If the formula exceeds the
    ''' form width, it clamps to the form (minus 10 for Panel1, 50 for Panel3); below 711 it widens
    ''' only Panel3; otherwise it widens both.
    ''' </summary>
    Private Sub SzerokoscWysokows()

        Dim szerokoseformy As Integer = Me.Width

        Dim p As Integer = Math.Floor(Me.poziom / 10) 'dziesiatki
        Dim j As Integer = Me.poziom - (p * 10) 'jedynki
        If 300 + ((30 + (p * 5)) * (j + 1)) + 40 + zmiennawielkoscitekstu * 2 > szerokoseformy Then
            Panel1_nieRes.Width = szerokoseformy - 10
            Panel3_nieRes.Width = szerokoseformy - 50
        Else
            ' For level 5 with zmiennawielkoscitekstu=1, the test value is 300 + 30*6 + 40 + 2 =
            ' 522, which is under 711, so only Panel3 changes, to 502.
            If 300 + ((30 + (p * 5)) * (j + 1)) + 40 + zmiennawielkoscitekstu * 2 < 711 Then
                Panel3_nieRes.Width = 300 + ((30 + (p * 5)) * (j + 1)) + 20 + zmiennawielkoscitekstu * 2
            Else
                Panel1_nieRes.Width = 300 + ((30 + (p * 5)) * (j + 1)) + 40 + zmiennawielkoscitekstu * 2
                Panel3_nieRes.Width = 300 + ((30 + (p * 5)) * (j + 1)) + 20 + zmiennawielkoscitekstu * 2
                Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
            End If

        End If


        ' Re-centres both panels whichever branch ran. Panel3 is centred inside Panel1, so
        ' Panel1's width must be settled first.
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick


        Me.Timer2_ttik += 1


        ' The word stays readable for three Timer2 ticks. The counter is cleared so the next word
        ' gets the same span.
        If Me.Timer2_ttik = 3 Then
            Me.Timer2.Stop()
            Me.zaslon()
            Me.Timer2_ttik = 0

        End If
    End Sub
    ''' <summary>
    ''' Hides the word by painting it white, which presumably matches its background, and opens the
    ''' text box and Button3 for the answer.
    ''' </summary>
    Private Sub zaslon()
        ' ustawianie
        Me.TextBox1_nieRes.Enabled = True
        Me.Label8_nieRes.ForeColor = Color.White
        Me.TextBox1_nieRes.Select()
        Me.Button3_nieRes.Enabled = True
        Me.TextBox1_nieRes.Focus()
    End Sub

    ''' <summary>
    ''' Each tick moves the time bar Panel6 one pixel left. After 120 ticks the round ends no matter
    ''' how far through the list the player is.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim pata As New Point
        pata = Me.Panel6.Location
        pata.X = pata.X - 1
        Me.Panel6.Location = pata
        If pata.X <= -120 Then
            Me.Panel6.Location = New Point(0, 0)
            Me.Timer1.Stop()
            Me.Timer2.Stop()
            Me.Timer2_ttik = 0
            Me.Timer3.Stop()
            Me.Timer4.Stop()
            Me.Timer5.Stop()
            ' punkty is floored for display and scoring, so fractional points are dropped.
            Me.Label2.Text = Math.Floor(Me.LiniaTrzySlowa_nm.punkty)
            PrzydzielPunkty(Math.Floor(Me.LiniaTrzySlowa_nm.punkty))
        End If

    End Sub
    ''' <summary>
    ''' Records a new best score and level on LiniaItrzySlowa only when punkty beats the stored
    ''' best. An equal score sets dobrze to False.
    ''' </summary>
    Public Sub PrzydzielPunkty(punkty As Integer)
        If punkty > LiniaItrzySlowa.najwiecejPunktow Then
            LiniaItrzySlowa.najwiecejPunktow = punkty
            LiniaItrzySlowa.lewel = Me.poziom
            LiniaItrzySlowa.Label10.Text = LiniaItrzySlowa.najwiecejPunktow.ToString
            liniatrzyslowa_punkty.dobrze = True


        Else
            liniatrzyslowa_punkty.dobrze = False
        End If
        liniatrzyslowa_punkty.pkt = punkty
        ' A Form must have TopLevel False before it can be added to Controls. It is then centred
        ' over this screen and brought to the front.
        liniatrzyslowa_punkty.TopLevel = False
        Me.Controls.Add(liniatrzyslowa_punkty)
        liniatrzyslowa_punkty.Location = New Point((Me.Width - liniatrzyslowa_punkty.Width) / 2, (Me.Height - liniatrzyslowa_punkty.Height) / 2)
        liniatrzyslowa_punkty.Show()
        liniatrzyslowa_punkty.BringToFront()

    End Sub
    ''' <summary>
    ''' Wrong answers in the current pass through the list. It is reset only when the list end is
    ''' reached or Start runs.
    ''' </summary>
    Public niepoprawne As Integer = 0
    ''' <summary>
    ''' checker is expected to mark a wrong answer by colouring the text box Tomato. That colour is
    ''' the only signal read here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3_nieRes.Click '3 sprawdź
        'wyraz poprawny?
        Me.LiniaTrzySlowa_nm.checker(Me.TextBox1_nieRes, Me.poziom, licznik2)

        Me.TextBox1_nieRes.Enabled = False
        Me.Button3_nieRes.Enabled = False
        Me.Label2.Text = Math.Floor(Me.LiniaTrzySlowa_nm.punkty).ToString()
        Me.Label8_nieRes.ForeColor = Color.Black

        If Me.TextBox1_nieRes.BackColor = Color.Tomato Then
            niepoprawne += 1
        End If
        ' At the list end, three or more misses give a red panel and Timer5 lowers the level.
        ' Fewer misses give green and enable the level-up and repeat buttons. Before the list end,
        ' Timer4 simply continues with the next word.
        If niepoprawne >= 3 Then
            If Me.pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.Tomato
                ' The level number is added as a completion bonus whether the pass went well or
                ' badly.
                Me.LiniaTrzySlowa_nm.punkty += poziom
                Me.licznik = 0
                Me.licznik2 = 0
                Me.Timer5.Start()
            Else
                Me.Timer4.Start()
            End If
        Else
            If Me.pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.YellowGreen
                Me.LiniaTrzySlowa_nm.punkty += poziom
                Me.Button4_nieRes.Enabled = True
                Me.Button2_nieRes.Enabled = True
                Me.licznik = 0
                Me.licznik2 = 0
            Else

                Me.Timer4.Start()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Lowers the level by one but never from 1 to 0, then restarts the round. Panel6 keeps its
    ''' current position, so the time bar continues rather than restarting.
    ''' </summary>
    Private Sub zmniejszPoziom()
        Me.TextBox1_nieRes.Text = ""

        Me.TextBox1_nieRes.BackColor = Color.White
        If (poziom - 1) <> 0 Then
            Me.poziom -= 1

            Me.Button2_nieRes.Text = "Zwiększ poziom trudności >>"


        End If
        Me.Label3.Text = Me.poziom.ToString
        Me.LiniaTrzySlowa_nm.generujIloscWierszy(Me.poziom)
        Me.szerokosc2()

        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Me.licznik = 0
        Me.pytanieczyzwiekszycPoziom = False

        Me.Button2_nieRes.Enabled = False
        Me.Button4_nieRes.Enabled = False
        Me.Button3_nieRes.Enabled = False
        Me.Timer3.Stop()
        Me.TextBox1_nieRes.Enabled = False ' teraz pisać nikt nie może
        Me.Button3_nieRes.Visible = False
        Me.TextBox1_nieRes.Visible = False
        Me.timer_migaka_kropki = 0
        Me.migawka = True
        Me.Label3.Text = Me.poziom.ToString
        Me.Label8_nieRes.ForeColor = Color.Black
        Me.Label8_nieRes.Text = "-"
        Me.Button3_nieRes.Visible = True
        Me.TextBox1_nieRes.Visible = True
        Me.Timer1.Start()
        Me.Timer3.Start()

    End Sub

    ''' <summary>
    ''' Raises the level up to a maximum of 15. At 15 the level stays, the button text changes, and
    ''' the same rows are regenerated. Like zmniejszPoziom, the round continues with the running
    ''' time bar.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2_nieRes.Click
        Me.TextBox1_nieRes.Text = ""
        Me.TextBox1_nieRes.BackColor = Color.White
        If Me.poziom < 15 Then
            Me.poziom += 1

        Else
            Me.Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"


        End If
        Me.Label3.Text = Me.poziom.ToString
        Me.LiniaTrzySlowa_nm.generujIloscWierszy(Me.poziom)

        Me.szerokosc2()
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Me.licznik = 0
        Me.pytanieczyzwiekszycPoziom = False

        Me.Button2_nieRes.Enabled = False
        Me.Button4_nieRes.Enabled = False
        Me.Button3_nieRes.Enabled = False
        Me.Timer3.Stop()
        Me.TextBox1_nieRes.Enabled = False ' teraz pisać nikt nie może
        Me.Button3_nieRes.Visible = False
        Me.TextBox1_nieRes.Visible = False
        Me.timer_migaka_kropki = 0
        Me.migawka = True
        Me.Label3.Text = Me.poziom.ToString
        Me.Label8_nieRes.ForeColor = Color.Black
        Me.Label8_nieRes.Text = "-"
        Me.Button3_nieRes.Visible = True
        Me.TextBox1_nieRes.Visible = True
        Me.Timer1.Start()
        Me.Timer3.Start()
    End Sub

    ''' <summary>
    ''' Repeats the current level with freshly generated rows. Panel3 is hidden and shown again
    ''' around the reset.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4_nieRes.Click
        Me.TextBox1_nieRes.Text = ""

        Me.TextBox1_nieRes.BackColor = Color.White

        Me.LiniaTrzySlowa_nm.generujIloscWierszy(Me.poziom)
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Me.szerokosc2()

        Me.licznik = 0

        Me.pytanieczyzwiekszycPoziom = False
        Me.Button2_nieRes.Enabled = False
        Me.Button4_nieRes.Enabled = False
        Me.Button3_nieRes.Enabled = False
        Me.Timer3.Stop()
        Me.TextBox1_nieRes.Enabled = False ' teraz pisać nikt nie może
        Me.Panel3_nieRes.Visible = False
        Me.Button3_nieRes.Visible = False
        Me.TextBox1_nieRes.Visible = False
        Me.timer_migaka_kropki = 0
        Me.migawka = True
        Me.Label3.Text = Me.poziom.ToString
        Me.Label8_nieRes.ForeColor = Color.Black
        Me.Label8_nieRes.Text = "-"
        Me.Panel3_nieRes.Visible = True
        Me.Button3_nieRes.Visible = True
        Me.TextBox1_nieRes.Visible = True
        Me.Timer1.Start()
        Me.Timer3.Start()


    End Sub

    ''' <summary>
    ''' One-shot pause after a graded answer. It clears the box and restarts the blink cycle, which
    ''' leads to the next word.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Me.Timer4.Stop()
        Me.TextBox1_nieRes.BackColor = Color.White
        Me.TextBox1_nieRes.Text = ""
        Me.timer_migaka_kropki = 0

        Me.Timer3.Start()
    End Sub

    ''' <summary>
    ''' Enter does the same grading as Button3_Click, so any change to that logic must be made in
    ''' both places.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                'wyraz poprawny?
                Me.LiniaTrzySlowa_nm.checker(Me.TextBox1_nieRes, Me.poziom, licznik2)

                Me.TextBox1_nieRes.Enabled = False
                Me.Button3_nieRes.Enabled = False
                Me.Label2.Text = Math.Floor(Me.LiniaTrzySlowa_nm.punkty).ToString()
                Me.Label8_nieRes.ForeColor = Color.Black

                If Me.TextBox1_nieRes.BackColor = Color.Tomato Then
                    niepoprawne += 1
                End If
                If niepoprawne >= 3 Then
                    If Me.pytanieczyzwiekszycPoziom = True Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.Tomato
                        Me.LiniaTrzySlowa_nm.punkty += poziom
                        Me.licznik = 0
                        Me.licznik2 = 0
                        Me.Timer5.Start()
                    Else
                        Me.Timer4.Start()
                    End If
                Else

                    If Me.pytanieczyzwiekszycPoziom = True Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.YellowGreen
                        Me.LiniaTrzySlowa_nm.punkty += poziom
                        Me.Button4_nieRes.Enabled = True
                        Me.Button2_nieRes.Enabled = True
                        Me.licznik = 0
                        Me.licznik2 = 0
                    Else
                        Me.Timer4.Start()
                    End If
                End If


        End Select


    End Sub
    ''' <summary>
    ''' The label text is measured with the old font before the dialog. The gap between "BBB" in the
    ''' new font and that old width becomes zmiennawielkoscitekstu.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1_nieRes.Click
        Dim tekst As String = Label8_nieRes.Text
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Font sizes of 30 or more are replaced by size 30 in the same family and style, to
            ' limit how wide the panels can grow.
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                Me.Label3.Font = FontDialog1.Font
                FontStandard = FontDialog1.Font
            Else
                Me.Label3.Font = FontDialog1.Font
                FontStandard = FontDialog1.Font
            End If
        End If

        Dim tekst_2 As String = "BBB"

        Dim tekst_rozmiar As Size

        tekst_rozmiar = TextRenderer.MeasureText(tekst_2, FontStandard)
        zmiennawielkoscitekstu = tekst_rozmiar.Width - szerokoscTekstu.Width

        ' szerokosc regenerates rows for the current level before re-measuring entry 2 in the new
        ' font.
        Me.szerokosc(Me.poziom)
        Me.Label8_nieRes.Font = FontStandard




    End Sub
    ''' <summary>
    ''' Like SzerokoscWysokows, except that below 711 it adds the font adjustment to Panel3's
    ''' current width. Repeated calls therefore keep growing it.
    ''' </summary>
    Private Sub SzerokoscWysokows2()

        Dim szerokoseformy As Integer = Me.Width


        Dim p As Integer = Math.Floor(Me.poziom / 10) 'dziesiatki
        Dim j As Integer = Me.poziom - (p * 10) 'jedynki
        If 300 + ((30 + (p * 5)) * (j + 1)) + 40 + zmiennawielkoscitekstu * 2 > szerokoseformy Then
            Panel1_nieRes.Width = szerokoseformy - 10
            Panel3_nieRes.Width = szerokoseformy - 50
        Else
            If 300 + ((30 + (p * 5)) * (j + 1)) + 40 + zmiennawielkoscitekstu * 2 < 711 Then
                Panel3_nieRes.Width = Panel3_nieRes.Width + zmiennawielkoscitekstu * 2
            Else
                Panel1_nieRes.Width = 300 + ((30 + (p * 5)) * (j + 1)) + 40 + zmiennawielkoscitekstu * 2
                Panel3_nieRes.Width = 300 + ((30 + (p * 5)) * (j + 1)) + 20 + zmiennawielkoscitekstu * 2
                Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
            End If

        End If


        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

    End Sub 'funkcja do powiekszania faktora wew
    ''' <summary>
    ''' Sizes from a measured text width. Panel3 gets szer+50; Panel1 gets szer+70 only at 711 or
    ''' more. For example, szer=400 gives Panel3=450 with Panel1 unchanged, and szer=700 gives
    ''' Panel3=750 and Panel1=770. If the width overflows the form, both clamp to the form width.
    ''' </summary>
    Private Sub SzerokoscWysokows3(szer As Integer)

        Dim szerokoseformy As Integer = Me.Width


        Dim p As Integer = Math.Floor(Me.poziom / 10) 'dziesiatki
        Dim j As Integer = Me.poziom - (p * 10) 'jedynki
        If szer + 50 > szerokoseformy Then
            Panel1_nieRes.Width = szerokoseformy - 10
            Panel3_nieRes.Width = szerokoseformy - 50

        Else
            If szer + 50 < 711 Then
                Panel3_nieRes.Width = szer + 50

            Else
                Panel1_nieRes.Width = szer + 70
                Panel3_nieRes.Width = szer + 50
                Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)

            End If

        End If


        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

    End Sub 'funkcja do powiekszania faktora wew
    ''' <summary>
    ''' One-shot delay so the red panel is visible before the level drops.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Me.Timer5.Stop()
        Me.zmniejszPoziom()


    End Sub

    Private Sub TextBox1_nieRes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then

            ' Suppresses the Enter character the text box would otherwise receive, since KeyDown
            ' already handles Enter as submit.
            e.Handled = True
        End If
    End Sub


End Class
