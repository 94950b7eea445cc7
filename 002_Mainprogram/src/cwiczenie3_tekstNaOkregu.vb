' Runs a timed memory exercise: four labels blink, get filled through the helper's Wygenaruj, stay
' visible for three Timer2 intervals and are then painted white while the user types the answer.
' PictureBox6 starts a round and launches Timer1, which moves Panel8 as the round clock, and
' Timer3, which blinks the labels and then hands over to generujLiczby, Timer2 and zaslon. An
' answer is checked through the helper's checker. Success enables the level-up and repeat buttons,
' a failure retries through Timer4, and a success after four or more misses lowers the level
' through Timer5. poziom, the blink counters and the helper's punkty, licznik and udana are shared
' by all these handlers.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class cwiczenie3_tekstNaOkregu
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the round's scoring state (punkty, licznik, doDziesieciu, udana), which every start,
    ''' retry and level-change handler resets or reads.
    ''' </summary>
    Dim cwiczenie3_tekstNaOkregu_Class As New cwiczenie3_tekstNaOkregu_Class
    ''' <summary>
    ''' Level of the running round. It changes only when a round starts (copied from Label11),
    ''' through Button2 (capped at 99) or through zmniejszPoziom (never below 1).
    ''' </summary>
    Dim poziom As Integer                              'ZMIENNE
    ''' <summary>
    ''' Set by the radio buttons and passed to Wygenaruj. True goes with the letter preview A to D,
    ''' False with the digit preview 1 to 4.
    ''' </summary>
    Dim rodzaj As Boolean
    ''' <summary>
    ''' -1 means the window's original extended style has not been captured yet.
    ''' </summary>
    Private defaultEX As Integer = -1
    ''' <summary>
    ''' Passed to na_loadzie at load. When it is empty afterwards, the help panel opens
    ''' automatically.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    ''' <summary>
    ''' Compared with Forma_podstawowa.data to decide whether today's best score is loaded.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim Resizer As New Resizer
    ''' <summary>
    ''' The starting level is derived from this value: one below it, or 1.
    ''' </summary>
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' Level at which today's best score was reached, handed to na_exicie when the form is closed.
    ''' </summary>
    Dim lewel As Integer
    Dim DzisiejszyNajlepszyWynik As Integer
    ''' <summary>
    ''' Counts Timer3 ticks; at 7 the blinking ends and the characters are generated.
    ''' </summary>
    Dim timer_migaka_kropki As Integer = 0
    ''' <summary>
    ''' Phase of the blink. True means the next Timer3 tick paints the labels black.
    ''' </summary>
    Dim migawka As Boolean = True
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Wrong answers since the last correct one. A text box left Tomato by checker adds one, and
    ''' any success resets it to zero.
    ''' </summary>
    Dim niepoprawne As Integer = 0
    ''' <summary>
    ''' Font of the four answer labels. Button1 replaces it and caps its size at 30.
    ''' </summary>
    Public FontStandard As New System.Drawing.Font("Arial", 20, FontStyle.Bold)

    ''' <summary>
    ''' Extra width per tens group in the layout formula. It stays 1 until a font is chosen with
    ''' Button1.
    ''' </summary>
    Dim zmiennawielkoscitekstu As Integer = 1
    Dim zmiennaWysokosctekstu As Integer = 0
    ''' <summary>
    ''' Size of Label8_nieRes's text in the old font, measured before the font dialog opens.
    ''' </summary>
    Dim szerokoscTekstu As Size
    ''' <summary>
    ''' Width of "B" times (floor(poziom/20)+1). checkMe recomputes it before every layout, so it
    ''' always follows the current font and level.
    ''' </summary>
    Dim dodatkowo As Integer = 0
    Dim dodatkowo2 As Integer

    ''' <summary>
    ''' Adds the Win32 WS_EX_COMPOSITED extended style (&amp;H2000000), so Windows paints the form
    ''' and its children double-buffered. In design mode, or while Menu_glowne.imActive is set, the
    ''' style captured on the first read is returned instead.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If defaultEX = -1 Then defaultEX = cp.ExStyle
            If Not Me.DesignMode And Not Menu_glowne.imActive Then
                cp.ExStyle = cp.ExStyle Or &H2000000
            Else
                cp.ExStyle = defaultEX
            End If
            Return cp
        End Get
    End Property


    ''' <summary>
    ''' Scales the form down from its 1100x680 design size when needed, re-anchors the panels, loads
    ''' progress history, picks the starting level and lays out the answer panel.
    ''' </summary>
    Private Sub cwiczenie3_tekstNaOkregu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim k As Double
            ' When both sides are short, the smaller ratio is used, so the form shrinks as far as
            ' the more cramped side needs. For example, 1000x600 gives 0.909 against 0.882, so
            ' k is 0.882.
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    k = Me.Width / 1100

                Else
                    k = Me.Height / 680

                End If
            Else
                ' Only one side is short here, so that side's ratio alone sets k. For example, a
                ' width of 880 with a full height gives k = 0.8.
                If Me.Width < 1100 Then
                    k = Me.Width / 1100

                Else
                    k = Me.Height / 680

                End If

            End If
            ' After proportional scaling, the edge panels are moved back to their margins: Panel2
            ' goes to the right edge, Panel6 to the bottom left, Panel4 right of Panel6 and Panel1
            ' to the bottom right.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, k, k, False)
            Panel2.Location = New Point(Me.Width - Panel2.Width - 10, Panel2.Location.Y)
            Panel6.Location = New Point(10, Me.Height - 5 - Panel6.Height)
            Panel5.Location = New Point(2, 2)
            Panel4.Location = New Point(15 + Panel6.Width, Panel6.Location.Y)
            Panel1.Location = New Point(Me.Width - 5 - Panel1.Width, Panel6.Location.Y)
        End If


        ' Lets queued window messages run before the scaled sizes are read for centring.
        Application.DoEvents()
        ' Centres Panel7_nieRes in the band between Panel12's bottom and Panel6's top. With
        ' Panel12's bottom at 100, Panel6 at 600 and a height of 300, Y = (600-300-100-6)/2 + 103
        ' = 200, which leaves about 100 px free above and below.
        Panel7_nieRes.Location = New Point(CInt((Me.Width - Panel7_nieRes.Width) / 2), CInt(((Panel6.Location.Y - Panel7_nieRes.Height - (Panel12.Height + Panel12.Location.Y) - 6) / 2) + (Panel12.Height + Panel12.Location.Y) + 3))

        ' The code after this call reads the date list, the latest date and poziommax as its
        ' results.
        Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
        ' Today's best score is loaded only when the latest stored date is exactly today's date;
        ' otherwise it stays 0.
        If DateTime.Compare(data_najwiekszaZBazy, Forma_podstawowa.data) = 0 Then
            Wykresy_postepu_Class.Dodatkowo("PPW_Piramidy", DzisiejszyNajlepszyWynik)
            Label10.Text = DzisiejszyNajlepszyWynik.ToString
        End If

        ' With no stored history, the help form is embedded as a child control. TopLevel must be
        ' False before a Form can be added to Controls.
        If zapamietywanie_liczb_Daty.Count < 1 Then
            Info_tekst_na_okregu.TopLevel = False
            Me.Controls.Add(Info_tekst_na_okregu)
            Info_tekst_na_okregu.Location = New Point((Me.Width - Info_tekst_na_okregu.Width) / 2, (Me.Height - Info_tekst_na_okregu.Height) / 2)
            Info_tekst_na_okregu.Show()
            Info_tekst_na_okregu.BringToFront()
        End If
        ' Starts one below the stored maximum. For example, 12 gives 11, while 0 or 1 gives 1.
        If poziommax > 1 Then
            Label11.Text = poziommax - 1
        Else
            Label11.Text = 1
        End If


        Panel3_nieRes.Visible = True
        ' poziom must be set before SzerokoscWysokows3, which sizes the panels from it.
        poziom = CInt(Label11.Text)
        szerokoscWysokows3()
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\SwitchOn-SCOOB200-7374_hifi.wav")
        Me.Panel7_nieRes.Visible = True

    End Sub

    ''' <summary>
    ''' Starts a round: it resets the score and miss count, disables the level buttons and font
    ''' button, sets the display time, clears the labels and starts the round clock together with
    ''' the blink timer.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        niepoprawne = 0
        cwiczenie3_tekstNaOkregu_Class.punkty = 0

        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        cwiczenie3_tekstNaOkregu_Class.doDziesieciu = 0
        Button1.Enabled = False
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False

        Timer3.Stop()

        ' The last digit of the level: poziom minus its whole tens. For 27 this gives 7.
        Dim aktualny_poziom_X_do_dziesieciu = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10
        Button2_nieRes.Text = "Zwiększ poziom trudności >>"

        ' Display interval for that digit. Level 27 gives 600-7*15 = 495 ms, and levels 10, 20 and
        ' 30 give 600 ms.
        Timer2.Interval = 600 - (aktualny_poziom_X_do_dziesieciu) * 15

        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0
        Panel8.Location = New Point(0, 0)
        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)


        migawka = True

        ' Label11 changes (arrows, dialog) take effect only here, at the next round start.
        poziom = CInt(Label11.Text)
        Label3.Text = poziom.ToString

        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        ' Allows two characters per tens group plus two per group of twenty. Level 27 gives 2*3 +
        ' 2*2 = 10, and level 5 gives 4.
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1) + 2 * (Math.Floor(poziom / 20) + 1)
        szerokoscWysokows3()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Timer1.Start()
        Timer3.Start()


    End Sub


    ''' <summary>
    ''' Round clock: each tick moves Panel8 one pixel left. Starting from X = 0, the round ends on
    ''' the 120th tick, at X = -120.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim punkt As Point = New Point()
        punkt = Panel8.Location

        punkt.X = punkt.X - (1)
        Panel8.Location = punkt
        ' Ending the round stops every timer, so no pending blink, display or retry can fire after
        ' the score is shown. Timer2_ttik is cleared for the next round.
        If Not punkt.X > -120 Then
            Timer1.Stop()
            Timer2.Stop()
            Timer2_ttik = 0
            Timer3.Stop()
            Timer4.Stop()
            Timer5.Stop()
            TextBox1_nieRes.Enabled = False
            ' The finished round earns one more poziom's worth of points before the result is
            ' shown.
            cwiczenie3_tekstNaOkregu_Class.punkty += poziom

            Button2_nieRes.Enabled = False
            Button4_nieRes.Enabled = False
            PrzydzielPunkty(cwiczenie3_tekstNaOkregu_Class.punkty)
            ' The font button is usable only between rounds, from here until the next start.
            Button1.Enabled = True
            Panel8.Location = New Point(0, 0)
            Button3_nieRes.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Shows the result form as a centred child. A score strictly above today's best replaces it
    ''' and records the current level in lewel; a tie keeps the old best and sets dobrze False.
    ''' </summary>
    Public Sub PrzydzielPunkty(ByVal punkty As Integer)
        If punkty > DzisiejszyNajlepszyWynik Then

            DzisiejszyNajlepszyWynik = punkty
            Label10.Text = DzisiejszyNajlepszyWynik.ToString
            lewel = poziom
            cwiczenie3_przydzielpkt.dobrze = True
        Else
            cwiczenie3_przydzielpkt.dobrze = False

        End If
        cwiczenie3_przydzielpkt.pkt = punkty


        cwiczenie3_przydzielpkt.TopLevel = False
        Me.Controls.Add(cwiczenie3_przydzielpkt)

        cwiczenie3_przydzielpkt.Location = New Point((Me.Width - cwiczenie3_przydzielpkt.Width) / 2, (Me.Height - cwiczenie3_przydzielpkt.Height) / 2)
        cwiczenie3_przydzielpkt.Show()
        cwiczenie3_przydzielpkt.BringToFront()

    End Sub

    ''' <summary>
    ''' Blinks the four labels and Label5_nieRes. Ticks with counter 0 to 6 alternate black/red with
    ''' red/green, beginning with black. On the tick where the counter is 7, the timer stops, the
    ''' labels are left black and the characters are generated.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If timer_migaka_kropki = 7 Then
            Timer3.Stop()
            Me.Label7_nieRes.ForeColor = Color.Black
            Me.Label6_nieRes.ForeColor = Color.Black
            Me.Label8_nieRes.ForeColor = Color.Black
            Me.Label13_nieRes.ForeColor = Color.Black
            Me.Label5_nieRes.ForeColor = Color.Red
            generujLiczby()

        Else
            If migawka = True Then
                Me.Label7_nieRes.ForeColor = Color.Black
                Me.Label6_nieRes.ForeColor = Color.Black
                Me.Label8_nieRes.ForeColor = Color.Black
                Me.Label13_nieRes.ForeColor = Color.Black
                Me.Label5_nieRes.ForeColor = Color.Red

                migawka = False
            Else
                Me.Label5_nieRes.ForeColor = Color.Green


                Me.Label7_nieRes.ForeColor = Color.Red
                Me.Label6_nieRes.ForeColor = Color.Red
                Me.Label8_nieRes.ForeColor = Color.Red
                Me.Label13_nieRes.ForeColor = Color.Red
                migawka = True
            End If
            timer_migaka_kropki += 1

        End If

    End Sub


    ''' <summary>
    ''' Sizes the answer panels from the level and the font. The required width is w = 300 + n*5 +
    ''' n*2*zmiennawielkoscitekstu + d*15*ceil(n/3) + dodatkowo, with n the tens group and d the
    ''' last digit.
    ''' </summary>
    Private Sub SzerokoscWysokows3()
        ' Must run first, so dodatkowo matches the current font and level before the width formula
        ' reads it.
        checkMe()
        checkMe2()
        Dim me_szerokosc = Me.Width
        Dim ile_do_dziesieciu = Math.Floor(poziom / 10) + 1
        Dim aktualny_poziom_X_do_dziesieciu = poziom - (ile_do_dziesieciu - 1) * 10
        ' If w is wider than the form, both panels are clamped to the form width less margins.
        If (300 + (ile_do_dziesieciu * 5 + ile_do_dziesieciu * (zmiennawielkoscitekstu * 2)) + aktualny_poziom_X_do_dziesieciu * 15 * Math.Ceiling(ile_do_dziesieciu / 3)) + dodatkowo > me_szerokosc Then
            Panel7_nieRes.Width = me_szerokosc - 10
            Panel3_nieRes.Width = me_szerokosc - 50
        Else
            ' Otherwise Panel7 is at least 711 wide. For example, level 27 with
            ' zmiennawielkoscitekstu 1 and dodatkowo 20 gives w = 300+15+6+105+20 = 446, so Panel7
            ' becomes 711 and Panel3 446.
            If (300 + (ile_do_dziesieciu * 5 + ile_do_dziesieciu * (zmiennawielkoscitekstu * 2)) + aktualny_poziom_X_do_dziesieciu * 15 * Math.Ceiling(ile_do_dziesieciu / 3)) + 20 + dodatkowo < 711 Then
                Panel7_nieRes.Width = 711
                Panel3_nieRes.Width = 300 + (ile_do_dziesieciu * 5 + ile_do_dziesieciu * (zmiennawielkoscitekstu * 2)) + aktualny_poziom_X_do_dziesieciu * 15 * Math.Ceiling(ile_do_dziesieciu / 3) + dodatkowo
            Else
                ' With a wider w, Panel7 gets 40 px of margin around Panel3.
                Panel7_nieRes.Width = 300 + (ile_do_dziesieciu * 5 + ile_do_dziesieciu * (zmiennawielkoscitekstu * 2)) + aktualny_poziom_X_do_dziesieciu * 15 * Math.Ceiling(ile_do_dziesieciu / 3) + 40 + dodatkowo
                Panel3_nieRes.Width = 300 + (ile_do_dziesieciu * 5 + ile_do_dziesieciu * (zmiennawielkoscitekstu * 2)) + aktualny_poziom_X_do_dziesieciu * 15 * Math.Ceiling(ile_do_dziesieciu / 3) + dodatkowo
            End If

        End If
        Panel3_nieRes.Location = New Point(CInt((Panel7_nieRes.Width - Panel3_nieRes.Width) / 2), Panel3_nieRes.Location.Y)
        ' The left and right parts share the width left after the central dodatkowo strip, and the
        ' top and bottom parts take that strip's width and about half the height.
        prawo_nieRes.Size = New Size(CInt((Panel3_nieRes.Width - dodatkowo) / 2), prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New Size(CInt((Panel3_nieRes.Width - dodatkowo) / 2), lewo_nieRes.Size.Height)
        dol_nieRes.Size = New Size(dodatkowo, CInt((Panel3_nieRes.Height / 2) - 12))
        gora_nieRes.Size = New Size(dodatkowo, CInt((Panel3_nieRes.Height / 2) - 10))

        ' Re-centres Panel7 in the band between Panel12 and Panel6, because its width may have
        ' changed.
        Panel7_nieRes.Location = New Point(CInt((Me.Width - Panel7_nieRes.Width) / 2), CInt(((Panel6.Location.Y - Panel7_nieRes.Height - (Panel12.Height + Panel12.Location.Y) - 6) / 2) + (Panel12.Height + Panel12.Location.Y) + 3))


    End Sub
    Private Sub generujLiczby()
        ' Fills the four labels for the current type and level, then lets Timer2 count the display
        ' time.
        cwiczenie3_tekstNaOkregu_Class.Wygenaruj(Label7_nieRes, Label8_nieRes, Label6_nieRes, Label13_nieRes, rodzaj, poziom)
        Timer2.Start()

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        ' The characters stay visible for three Timer2 intervals. At poziom 27 the interval is 495
        ' ms, so they show for 1485 ms. The counter is reset here and when the round time runs
        ' out, so stopping Timer2 anywhere else would carry leftover ticks into the next round.
        If Timer2_ttik = 3 Then
            Timer2.Stop()
            zaslon()
            Timer2_ttik = 0
        End If

    End Sub

    ''' <summary>
    ''' Ends the display phase: the characters are painted white and the answer box is enabled and
    ''' focused, so typing can start at once.
    ''' </summary>
    Private Sub zaslon()
        Me.Button3_nieRes.Enabled = True
        Me.TextBox1_nieRes.Enabled = True
        Me.Label7_nieRes.ForeColor = Color.White
        Me.Label8_nieRes.ForeColor = Color.White
        Me.Label13_nieRes.ForeColor = Color.White
        Me.Label6_nieRes.ForeColor = Color.White
        Me.TextBox1_nieRes.Select()
        Me.TextBox1_nieRes.Focus()


    End Sub


    ''' <summary>
    ''' Saves today's best result and its level through na_exicie before closing, then unblocks the
    ''' main form.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Wykresy_postepu_Class.na_exicie(DzisiejszyNajlepszyWynik, data_najwiekszaZBazy, "PPW_Piramidy", lewel)
        Me.Close()
        Forma_podstawowa.odblokuj()


    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' Level stepping stops at 99 here and at 1 in PictureBox2. The running round's poziom is
        ' unaffected until the next start.
        If CDbl(Label11.Text) <> 99 Then
            Label11.Text = CDbl(Label11.Text) + 1
        End If

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If CDbl(Label11.Text) <> 1 Then
            Label11.Text = CDbl(Label11.Text) - 1
        End If

    End Sub

    ''' <summary>
    ''' Opens the level-entry child form centred, with its spinner preset to the level shown in
    ''' Label11.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        PPW_cwiczenie3_wprowadzPoziom.TopLevel = False
        Me.Controls.Add(PPW_cwiczenie3_wprowadzPoziom)
        PPW_cwiczenie3_wprowadzPoziom.Location = New Point((Me.Width - PPW_cwiczenie3_wprowadzPoziom.Width) / 2, (Me.Height - PPW_cwiczenie3_wprowadzPoziom.Height) / 2)
        PPW_cwiczenie3_wprowadzPoziom.Show()
        PPW_cwiczenie3_wprowadzPoziom.NumericUpDown1.Value = CDec(Label11.Text)
        PPW_cwiczenie3_wprowadzPoziom.BringToFront()
    End Sub

    ''' <summary>
    ''' Checks the typed answer. The same branching is repeated in TextBox1_KeyDown for the Enter
    ''' key, so both must be changed together.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3_nieRes.Click
        cwiczenie3_tekstNaOkregu_Class.checker(TextBox1_nieRes, poziom)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Label14.Text = cwiczenie3_tekstNaOkregu_Class.punkty.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        ' checker marks a wrong answer by leaving the box Tomato, and that colour is what counts
        ' as a miss here.
        If TextBox1_nieRes.BackColor = Color.Tomato Then niepoprawne += 1
        ' After four or more misses, a correct answer still scores but lowers the level through
        ' Timer5. A wrong one only retries through Timer4.
        If niepoprawne >= 4 Then
            If cwiczenie3_tekstNaOkregu_Class.udana = True Then
                niepoprawne = 0
                cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                Panel9_nieRes.BackColor = Color.Tomato
                Timer5.Start()
            Else
                Timer4.Start()
            End If
        Else
            ' With fewer misses, a correct answer scores poziom points and waits for the user to
            ' choose level up (Button2) or repeat (Button4).
            If cwiczenie3_tekstNaOkregu_Class.udana = True Then
                niepoprawne = 0
                cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                Panel9_nieRes.BackColor = Color.YellowGreen
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True
            Else
                Timer4.Start()
            End If
        End If
       
    End Sub
    ''' <summary>
    ''' One-shot: stops itself and lowers the level.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszPoziom()

    End Sub
    ''' <summary>
    ''' Lowers the level and restarts the blink for a new set of characters. A level that is a
    ''' multiple of 5 drops by one, and any other level drops to the multiple of 5 below it. For
    ''' example, 27 becomes 25, 25 becomes 24 and 3 stays 3, because the result would be 0.
    ''' </summary>
    Private Sub zmniejszPoziom()
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False

        Timer3.Stop()

        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Dim aktualny_poziom_X_do_dziesieciu = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10

        Timer2.Interval = 600 - (aktualny_poziom_X_do_dziesieciu) * 15


        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0

        cwiczenie3_tekstNaOkregu_Class.udana = False
        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        migawka = True
        Dim modulo = poziom Mod 5
        If modulo = 0 Then
            If (poziom - 1) <> 0 Then
                poziom -= 1
                Button2_nieRes.Text = "Zwiększ poziom trudności >>"
            End If
        Else
            If (poziom - modulo) <> 0 Then
                poziom -= modulo
                Button2_nieRes.Text = "Zwiększ poziom trudności >>"
            End If


        End If
        ' Recomputed for the lowered level. Going from 31 to 30 changes the interval from 585 to
        ' 600 ms.
        Timer2.Interval = 600 - (poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15

        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        ' MaxLength and layout follow the new level. Level 20 gives 2*3 + 2*2 = 10 characters.
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1) + 2 * (Math.Floor(poziom / 20) + 1)
        szerokoscWysokows3()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer3.Start()
    End Sub
    ''' <summary>
    ''' Retry at the same level: it clears the box, resets the blink state and restarts Timer3,
    ''' which generates new characters at the end of its blink.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""

        timer_migaka_kropki = 0
        migawka = True
        Dim aktualny_poziom_X_do_dziesieciu = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10

        Timer2.Interval = 600 - (aktualny_poziom_X_do_dziesieciu) * 15

        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Raises the level by one, up to 99, and restarts the blink. At 99 only the button text
    ''' changes and the same level is replayed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False

        Timer3.Stop()

        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Dim aktualny_poziom_X_do_dziesieciu = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10

        Timer2.Interval = 600 - (aktualny_poziom_X_do_dziesieciu) * 15


        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0

        cwiczenie3_tekstNaOkregu_Class.udana = False
        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        migawka = True

        If poziom < 99 Then
            poziom += 1
           
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If
        ' Uses the raised level. Going from 9 to 10 changes the interval from 465 to 600 ms and
        ' MaxLength from 4 to 6.
        Timer2.Interval = 600 - (poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15

        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1) + 2 * (Math.Floor(poziom / 20) + 1)
        szerokoscWysokows3()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Replays the current level with new characters, resetting the helper's udana and licznik like
    ''' a level change but leaving poziom as it is.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False

        Timer3.Stop()

        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Dim aktualny_poziom_X_do_dziesieciu = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10

        Timer2.Interval = 600 - (aktualny_poziom_X_do_dziesieciu) * 15


        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0

        migawka = True

        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        cwiczenie3_tekstNaOkregu_Class.udana = False
        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1) + 2 * (Math.Floor(poziom / 20) + 1)
        szerokoscWysokows3()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer3.Start()

    End Sub

    ''' <summary>
    ''' Lets the user choose the label font, capped at 30 pt, and derives the layout corrections
    ''' from it. Cancelling keeps the old font, but the corrections are still recomputed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim tekst As String = Me.Label8_nieRes.Text
        ' Measured with the old font, before the dialog can replace it.
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)

        If FontDialog1.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then

            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New System.Drawing.Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                FontStandard = FontDialog1.Font
            Else
                FontStandard = FontDialog1.Font
            End If
        End If

        Dim tekst2 As String = "B"
        Dim szerokoscTekstu2 = TextRenderer.MeasureText(tekst2, FontStandard)
        ' Width of "B" per tens group minus the old text width. For example, "B" at 20 px, level
        ' 27 (3 groups) and an old width of 25 give 35.
        zmiennawielkoscitekstu = szerokoscTekstu2.Width * (Math.Floor(poziom / 10) + 1) - szerokoscTekstu.Width
        zmiennaWysokosctekstu = szerokoscTekstu2.Height - szerokoscTekstu.Height
        dodatkowo = szerokoscTekstu2.Width * (Math.Floor(poziom / 20) + 1)


        szerokoscWysokows3()
        ' The font is applied after the layout, and the layout already uses FontStandard through
        ' checkMe.
        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard
        Label6_nieRes.Font = FontStandard
        Label13_nieRes.Font = FontStandard

    End Sub
    ''' <summary>
    ''' Same formula as Button1's dodatkowo, so every layout uses the current font's "B" width times
    ''' (floor(poziom/20)+1).
    ''' </summary>
    Private Sub checkMe()
        Dim tekst2 As String = "B"
        Dim szerokoscTekstu2 = TextRenderer.MeasureText(tekst2, FontStandard)
        dodatkowo = szerokoscTekstu2.Width * (Math.Floor(poziom / 20) + 1)
    End Sub
    ''' <summary>
    ''' Counterpart of checkMe that uses the tens group, floor(poziom/10)+1, and stores the result
    ''' in dodatkowo2.
    ''' </summary>
    Private Sub checkMe2()
        Dim tekst2 As String = "B"
        Dim szerokoscTekstu2 = TextRenderer.MeasureText(tekst2, FontStandard)
        dodatkowo2 = szerokoscTekstu2.Width * (Math.Floor(poziom / 10) + 1)
    End Sub


    ''' <summary>
    ''' Enter submits the answer with the same branching as Button3_Click.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter
                cwiczenie3_tekstNaOkregu_Class.checker(TextBox1_nieRes, poziom)
                TextBox1_nieRes.Enabled = False
                Button3_nieRes.Enabled = False
                Label14.Text = cwiczenie3_tekstNaOkregu_Class.punkty.ToString
                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black
                Label13_nieRes.ForeColor = Color.Black
                Label6_nieRes.ForeColor = Color.Black
               
                If TextBox1_nieRes.BackColor = Color.Tomato Then niepoprawne += 1
                If niepoprawne >= 4 Then
                    If cwiczenie3_tekstNaOkregu_Class.udana = True Then
                        niepoprawne = 0
                        cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                        Panel9_nieRes.BackColor = Color.Tomato
                        Timer5.Start()
                    Else
                        Timer4.Start()
                    End If
                Else
                    If cwiczenie3_tekstNaOkregu_Class.udana = True Then
                        niepoprawne = 0
                        cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                        Panel9_nieRes.BackColor = Color.YellowGreen
                        Button4_nieRes.Enabled = True
                        Button2_nieRes.Enabled = True
                    Else
                        Timer4.Start()
                    End If
                End If
              


        End Select

    End Sub

    ''' <summary>
    ''' Opens the help form as a centred child control, as Load does when there is no history.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Info_tekst_na_okregu.TopLevel = False
        Me.Controls.Add(Info_tekst_na_okregu)
        Info_tekst_na_okregu.Location = New Point((Me.Width - Info_tekst_na_okregu.Width) / 2, (Me.Height - Info_tekst_na_okregu.Height) / 2)
        Info_tekst_na_okregu.Show()
        Info_tekst_na_okregu.BringToFront()
    End Sub

    ''' <summary>
    ''' Selects the letter type for Wygenaruj and previews A to D in the labels.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        rodzaj = True
        Label7_nieRes.Text = "A"
        Label6_nieRes.Text = "B"
        Label8_nieRes.Text = "C"
        Label13_nieRes.Text = "D"

    End Sub
    ''' <summary>
    ''' Selects the digit type for Wygenaruj and previews 1 to 4 in the labels.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        rodzaj = False
        Label7_nieRes.Text = "1"
        Label6_nieRes.Text = "2"
        Label8_nieRes.Text = "3"
        Label13_nieRes.Text = "4"
    End Sub

    ''' <summary>
    ''' Marks the Return character as handled, because KeyDown has already submitted the answer on
    ''' Enter.
    ''' </summary>
    Private Sub TextBox1_nieRes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
        End If
    End Sub

End Class
