''' <summary>
''' A timed recall exercise control: each round blinks four item labels, shows two rows of two items
''' taken from PPW_cwiczenie1_nw for three Timer2 ticks, blanks them, and then scores the typed
''' answer against that pair with checker2. Start picks letters or digits and builds the first block
''' of rows, and Button1 begins a session. During the session Timer1 slides Panel6 left as a clock,
''' while Timer3, generujLiczby, Timer2 and zaslon run each round in that order. Answers come from
''' Button3 or Enter, and Timer4 moves on to the next pair; at the end of a block the user goes up a
''' level or repeats it (Button2, Button4), or, with four or more wrong answers in the block, drops
''' three levels through Timer5. When Panel6 reaches -120 all timers stop, the floored score goes to
''' the first open host form and to Wykresy_postepu_Class, and an overlay with a result panel is
''' drawn, while the control also follows its parent's size and widens its panels to fit the level
''' and font.
''' </summary>
Public Class cwiczenie6_literyWdwuchWierszach_nw
    ''' <summary>
    ''' Progress store used only when a session ends: it supplies the best score for the host form's
    ''' list and is given this session's result under the key "PPW_wDwochLiniach".
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
#Region "Variables, ect."
    ' Designer variables 
    ''' <summary>
    ''' Poprzedni rodzic kontrolki
    ''' </summary>
    ''' <remarks>Niezbędny do wyrejestrowania się z wydarzenia Resize</remarks>
    Private _lastParent As Control
    ' User variables
#End Region
    ''' <summary>
    ''' Generator and scorer shared by every step: generujIloscWierszy fills listaL and listaR,
    ''' checker2 grades the text box against a pair, and its punkty field holds the session score,
    ''' which Button1 resets and block ends raise.
    ''' </summary>
    Dim PPW_cwiczenie1_nw As New PPW_cwiczenie1_nw
    ''' <summary>
    ''' True selects generator mode 0 with A–D placeholders, and False selects mode 1 with 1–4;
    ''' every later regeneration reuses this choice.
    ''' </summary>
    Dim liczbyLitery As Boolean
    ''' <summary>
    ''' Zmienna Poziom określa ile cyfr ma być wyświetlanych.
    ''' </summary>
    Dim poziom As Integer
    ''' <summary>
    ''' Fills the result panel built by createEndPanel.
    ''' </summary>
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Scales every child control once, in the Load handler, when the control is smaller than its
    ''' design size.
    ''' </summary>
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Counts Timer3 ticks of the blink phase; each round start resets it to 0, and Timer3 hands
    ''' over to generujLiczby once it reaches 7.
    ''' </summary>
    Dim timer_migaka_kropki As Integer = 0
    ''' <summary>
    ''' Colour phase the next Timer3 tick draws: True draws black items with a red dot, and False
    ''' draws red items with a green dot.
    ''' </summary>
    Dim migawka As Boolean = True
    ''' <summary>
    ''' Index into listaL and listaR of the first row of the next pair to show; it steps by 2 and
    ''' goes back to 0 whenever a new block is generated.
    ''' </summary>
    Dim licznik As Integer
    ''' <summary>
    ''' Index of the pair now on screen, kept because generujLiczby has already moved licznik on by
    ''' the time the answer is checked.
    ''' </summary>
    Dim licznik2 As Integer
    ''' <summary>
    ''' Set when the last pair of a block has been shown, so the next answer closes the block and
    ''' decides between level up, repeat or drop.
    ''' </summary>
    Dim pytanieczyzwiekszycPoziom As Boolean
    ''' <summary>
    ''' Runs for the control's own Resize and also, through the handler added in
    ''' Osiagniecia_ParentChanged, for the parent's Resize.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Makes the control cover its parent's client area from the left edge at full width and
    ''' height; without a parent nothing changes.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent Is Nothing = False Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one, so only the current parent
    ''' drives resizeToParentWidth. _lastParent is what lets the old handler be removed, and a null
    ''' new parent leaves the control unsubscribed.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If Not _lastParent Is Nothing Then RemoveHandler _lastParent.Resize, AddressOf Me.Osiagniecia_Resize
        _lastParent = Me.Parent
        If Not Me.Parent Is Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Me.Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Runs once at load: a size below 1100 × 680 triggers a uniform scale and re-pins the edge
    ''' panels; otherwise only Panel1_nieRes is centred.
    ''' </summary>
    Private Sub dzien1_zadanie2_nw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Below 1100 × 680, the whole control is scaled by one factor. If both sides are short,
        ' the smaller ratio is used: 880 × 612 gives 0.8 and 0.9, so skala is 0.8. If one side is
        ' short, its own ratio is used.
        If (Me.Width < 1100 Or Me.Height < 680) Then

            Dim skala As Double

            If (Me.Width < 1100 And Me.Height < 680) Then

                If ((Me.Width / 1100) <= (Me.Height / 680)) Then
                    skala = (Me.Width / 1100)
                Else
                    skala = (Me.Height / 680)
                End If
            Else
                If (Me.Width < 1100) Then
                    skala = (Me.Width / 1100)
                Else
                    skala = (Me.Height / 680)
                End If

            End If
            ' FindAllControls runs before ResizeAllControlsproc, which gets the same factor for
            ' both axes so proportions are kept.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, skala, skala, False)
            ' After scaling, the panels are pinned again in absolute pixels: Panel4 at the
            ' bottom-left with a 5 pixel margin, Panel14 just right of it, Panel9 at the
            ' bottom-right on the same baseline, and Panel7 at the top-left.
            Panel4.Location = New Point(5, (Me.Height - Panel4.Height - 5))
            Panel7.Location = New Point(2, 2)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, (Me.Height - Panel4.Height - 5))
            Panel9.Location = New Point(Me.Width - Panel9.Width - 5, (Me.Height - Panel4.Height - 5))
        Else
            ' At full size, Panel1_nieRes is centred across the width and vertically in the space
            ' above Panel4, less a 3 pixel gap.
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height - 3) / 2)
        End If

        ' Processes pending window messages so the moved panels are laid out before the load
        ' handler returns.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Prepares a session without starting it: stops the clock timer, stores the level and mode,
    ''' builds the first block of rows, and shows placeholders until Button1 is pressed.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer, ByVal _liczbyLitery As Boolean)
        Timer1.Stop()
        poziom = lewel
        liczbyLitery = _liczbyLitery
        If (liczbyLitery) Then
            ' The first block is requested with 10 as the third argument, while every later
            ' regeneration passes 20.
            PPW_cwiczenie1_nw.generujIloscWierszy(0, lewel, 10)

            ' Placeholders shown before the first round: letters in letter mode, digits otherwise.
            ' Button1 replaces them with dashes.
            Label4_nieRes.Text = "A"
            Label7_nieRes.Text = "B"
            Label8_nieRes.Text = "C"
            Label1_nieRes.Text = "D"
        Else

            PPW_cwiczenie1_nw.generujIloscWierszy(1, lewel, 10)
            Label4_nieRes.Text = "1"
            Label7_nieRes.Text = "2"
            Label8_nieRes.Text = "3"
            Label1_nieRes.Text = "4"
        End If
        ' A fresh block starts at its first pair and is not yet at its end.
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        ' Sizes the panels from the current level and text-size margin, using the same computation
        ' as SzerokoscWysokows.
        SzerokoscWysokows2()

    End Sub


    ''' <summary>
    ''' Blink phase before each pair: ticks with the counter at 0 to 6 alternate the two colour sets
    ''' (seven changes), and the tick that finds it at 7 stops the timer, leaves black items with a
    ''' red dot, and shows the next pair.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If timer_migaka_kropki >= 7 Then
            Timer3.Stop()
            Label7_nieRes.ForeColor = Color.Black
            Label8_nieRes.ForeColor = Color.Black
            Label4_nieRes.ForeColor = Color.Black
            Label1_nieRes.ForeColor = Color.Black
            Label5_nieRes.ForeColor = Color.Red

            ' Timer3 is already stopped here, so the pair is shown once. The next blink phase
            ' starts only from Button1, Timer4, zmniejszpoziom, Button2 or Button4.
            generujLiczby()
        Else
            If migawka = True Then

                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black
                Label4_nieRes.ForeColor = Color.Black
                Label1_nieRes.ForeColor = Color.Black
                Label5_nieRes.ForeColor = Color.Red
                migawka = False
            Else
                Label5_nieRes.ForeColor = Color.Green
                Label7_nieRes.ForeColor = Color.Red
                Label8_nieRes.ForeColor = Color.Red
                Label4_nieRes.ForeColor = Color.Red
                Label1_nieRes.ForeColor = Color.Red
                migawka = True
            End If

            timer_migaka_kropki += 1
        End If
    End Sub

    ''' <summary>
    ''' Shows one pair as two rows: two labels take listaL and listaR at licznik, and the other two
    ''' take them at licznik + 1. It then starts Timer2, which later hides them.
    ''' </summary>
    Private Sub generujLiczby()
        Label7_nieRes.Text = PPW_cwiczenie1_nw.listaL.Item(licznik).ToString
        Label8_nieRes.Text = PPW_cwiczenie1_nw.listaR.Item(licznik).ToString
        Label4_nieRes.Text = PPW_cwiczenie1_nw.listaL.Item(licznik + 1).ToString
        Label1_nieRes.Text = PPW_cwiczenie1_nw.listaR.Item(licznik + 1).ToString
        ' licznik2 keeps this pair's index for checker2 before licznik moves on.
        licznik2 = licznik
        licznik += 2
        ' The block ends when the step lands exactly on the list count. With 10 entries, pairs
        ' start at 0, 2, 4, 6 and 8, and the fifth pair sets the flag and wraps licznik to 0.
        If (licznik = PPW_cwiczenie1_nw.listaL.Count()) Then
            pytanieczyzwiekszycPoziom = True
            licznik = 0
        End If
        ' Timer2 counts three ticks of its interval before zaslon hides the pair.
        Timer2.Start()
    End Sub
    ''' <summary>
    ''' Begins a session: resets the score and the Panel6 clock, disables the font button, clears
    ''' the item labels to dashes, and starts the clock and the first blink phase.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1_nieRes.Click
        Timer1.Stop()
        Timer2.Stop()
        Button1_nieRes.Visible = False
        Button5_nieRes.Enabled = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        ' Setting Panel6 back to X = 0 restarts the session clock that Timer1 moves.
        Panel6.Location = New Point(0, 0)
        PPW_cwiczenie1_nw.punkty = 0
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        ' This is poziom minus its tens, i.e. the units digit. For poziom 23, floor(2.3) + 1 - 1 =
        ' 2, so 23 - 20 = 3, and the interval becomes 600 - 45 = 555 ms, about 1665 ms on screen
        ' over Timer2's three ticks. A units digit of 0 gives the longest interval, 600 ms.
        Dim zmiennaWysokos As Integer = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10
        Timer2.Interval = 600 - (zmiennaWysokos * 15)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString

        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        ' The answer may hold four characters per tens step: poziom 23 allows 4 × 3 = 12, and
        ' poziom 9 allows 4.
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()


        ' The input is hidden while the labels are cleared and the panels resized, then shown
        ' again before the timers start; it stays disabled until zaslon.
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        ' Timer1 runs for the whole session and is not stopped between rounds or level changes, so
        ' every level shares the same clock.
        Timer1.Start()
        Timer3.Start()

    End Sub
    ''' <summary>
    ''' Works out how wide the item strip must be for this level and margin, then fits Panel1_nieRes
    ''' and Panel3_nieRes around it; identical to SzerokoscWysokows2.
    ''' </summary>
    Private Sub SzerokoscWysokows()

        Dim szerokosc As Integer = Me.Width
        ' cyfra2 is the tens digit plus one, and cyfra1 is the units digit.
        Dim cyfra2 As Integer = Math.Floor(poziom / 10) + 1
        Dim cyfra1 As Integer = poziom - ((cyfra2 - 1) * 10)

        ' Centres Panel1_nieRes using its width before this call; of the branches below, only the
        ' 711 case does not centre it again.
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        ' Needed width = 300 + 5·cyfra2 + 2·cyfra2·zmiennawielkoscitekstu + 15·cyfra1·ceil(cyfra2
        ' / 3). If it exceeds the control's width, both panels are clamped to the control, less 10
        ' and 50 pixels.
        If (300 + ((cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2)) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))) > szerokosc Then
            Panel1_nieRes.Width = szerokosc - 10
            Panel3_nieRes.Width = szerokosc - 50
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Else
            ' For poziom 23 with the margin at 1: 300 + 15 + 6 + 45 = 366, and 386 < 711, so
            ' Panel1_nieRes keeps the minimum 711 and Panel3_nieRes gets 366.
            If (300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))) + 20 < 711 Then


                Panel1_nieRes.Width = 711
                Panel3_nieRes.Width = 300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))
            Else
                ' Beyond the minimum, the outer panel is the strip plus 40 pixels of padding and
                ' is centred again.
                Panel1_nieRes.Width = (300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))) + 40
                Panel3_nieRes.Width = 300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))
                Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
            End If

        End If

        ' Centres Panel3_nieRes inside Panel1_nieRes and splits it into two halves. With 366 these
        ' are 171 for prawo_nieRes and 173 for lewo_nieRes, with the Double results converted to
        ' Integer.
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        prawo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 12, prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)
    End Sub
    ''' <summary>
    ''' Same sizing as SzerokoscWysokows; called from Start and after a font change.
    ''' </summary>
    Private Sub SzerokoscWysokows2()

        Dim szerokosc As Integer = Me.Width
        Dim cyfra2 As Integer = Math.Floor(poziom / 10) + 1
        Dim cyfra1 As Integer = poziom - ((cyfra2 - 1) * 10)

        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        If (300 + ((cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2)) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))) > szerokosc Then
            Panel1_nieRes.Width = szerokosc - 10
            Panel3_nieRes.Width = szerokosc - 50
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Else
            If (300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))) + 20 < 711 Then


                Panel1_nieRes.Width = 711
                Panel3_nieRes.Width = 300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))
            Else
                Panel1_nieRes.Width = (300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))) + 40
                Panel3_nieRes.Width = 300 + (cyfra2 * 5) + (cyfra2 * zmiennawielkoscitekstu * 2) + (cyfra1 * 15 * Math.Ceiling(cyfra2 / 3))
                Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
            End If

        End If

        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        prawo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 12, prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)
    End Sub
    ''' <summary>
    ''' Ticks of Timer2 during the current display; reset to 0 when it reaches 3 and when the
    ''' session ends.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Timer2 keeps running for three ticks, so the display lasts three intervals. The counter is
    ''' reset after the stop so the next pair starts from zero.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1

        If Timer2_ttik = 3 Then
            Timer2.Stop()
            zaslon()
            Timer2_ttik = 0
        End If
    End Sub

    ''' <summary>
    ''' Ends the display: paints the four items white and hands focus to the now-enabled answer box
    ''' and check button.
    ''' </summary>
    Private Sub zaslon()
        TextBox1_nieRes.Enabled = True
        Label7_nieRes.ForeColor = Color.White
        Label8_nieRes.ForeColor = Color.White
        Label4_nieRes.ForeColor = Color.White
        Label1_nieRes.ForeColor = Color.White
        Button3_nieRes.Enabled = True
        TextBox1_nieRes.Select()
        TextBox1_nieRes.Focus()
    End Sub
    ''' <summary>
    ''' These three fields are passed to na_loadzie and then to na_exicie at session end; within
    ''' each branch, na_loadzie is called first.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As DateTime
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' A single panel instance that createEndPanel reuses for the result.
    ''' </summary>
    Public panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label

    ''' <summary>
    ''' Session clock: each tick moves Panel6 one pixel left, so a session lasts 120 Timer1 ticks
    ''' from X = 0. At -120 everything stops and the result is reported.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim position As New Point
        position = Panel6.Location
        position.X -= 1
        Panel6.Location = position

        If position.X <= -120 Then
            ' Disables the answer area and stops every timer so no round continues after the end.
            ' Timer2_ttik is cleared because a display may have been cut short.
            Panel3_nieRes.Enabled = False
            Panel6.Location = New Point(0, 0)
            Timer1.Stop()
            Timer2.Stop()
            Timer2_ttik = 0
            Timer3.Stop()
            Timer4.Stop()
            Timer5.Stop()
            ' The score is shown floored, and each host branch below also uses Math.Floor, so
            ' fractional bonuses from poziom / 2 count only once they add up to whole points: two
            ' bonuses of 11.5 give 23.
            Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString

            ' Only the first matching open form, in the order losowe_treningi and then dzien6 to
            ' dzien15, receives the result. If none is open, only the end panel is shown.
            If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                ' A positive score is added to the host's total and lists and passed through
                ' Wykresy_postepu_Class. A score that is not positive only appends 0 and the
                ' stored best, and is not given to na_exicie.
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    losowe_treningi.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    ' In this branch the host's Label3 shows this session's score; the dzien
                    ' branches show the running total.
                    losowe_treningi.Label3.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
                    losowe_treningi.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    ' The best score is read before na_exicie is given this session's result.
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma

                    losowe_treningi.ListaPunktow.Add(0)
                End If
                ' Each host's PictureBox2 is enabled with the next-exercise image, whatever the
                ' score.
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage


            ElseIf (Application.OpenForms().OfType(Of dzien6).Any) Then
                ' The dzien6 to dzien15 branches repeat the same steps, with Label3 showing the
                ' host's running total.
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien6.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien6.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien6.punkty_suma += 0
                    dzien6.Label3.Text = dzien6.punkty_suma

                    dzien6.ListaPunktow.Add(0)
                End If
                dzien6.PictureBox2.Enabled = True
                dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf (Application.OpenForms().OfType(Of dzien7).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien7.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))

                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien7.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = dzien7.punkty_suma

                    dzien7.ListaPunktow.Add(0)
                End If
                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien8).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien8.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien8.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien8.punkty_suma += 0
                    dzien8.Label3.Text = dzien8.punkty_suma

                    dzien8.ListaPunktow.Add(0)

                End If
                dzien8.PictureBox2.Enabled = True
                dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien9).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien9.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien9.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = dzien9.punkty_suma

                    dzien9.ListaPunktow.Add(0)

                End If
                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien10).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien10.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien10.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien10.punkty_suma += 0
                    dzien10.Label3.Text = dzien10.punkty_suma

                    dzien10.ListaPunktow.Add(0)

                End If
                dzien10.PictureBox2.Enabled = True
                dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien11).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien11.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien11.Label3.Text = dzien11.punkty_suma
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien11.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien11.punkty_suma += 0
                    dzien11.Label3.Text = dzien11.punkty_suma

                    dzien11.ListaPunktow.Add(0)

                End If
                dzien11.PictureBox2.Enabled = True
                dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien12).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien12.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien12.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien12.punkty_suma += 0
                    dzien12.Label3.Text = dzien12.punkty_suma

                    dzien12.ListaPunktow.Add(0)

                End If
                dzien12.PictureBox2.Enabled = True
                dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien13).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien13.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien13.Label3.Text = dzien13.punkty_suma
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien13.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien13.punkty_suma += 0
                    dzien13.Label3.Text = dzien13.punkty_suma

                    dzien13.ListaPunktow.Add(0)

                End If
                dzien13.PictureBox2.Enabled = True
                dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien14).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien14.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien14.Label3.Text = dzien14.punkty_suma
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien14.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien14.punkty_suma += 0
                    dzien14.Label3.Text = dzien14.punkty_suma

                    dzien14.ListaPunktow.Add(0)

                End If
                dzien14.PictureBox2.Enabled = True
                dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms().OfType(Of dzien15).Any) Then
                If (PPW_cwiczenie1_nw.punkty > 0) Then
                    dzien15.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)

                    dzien15.Label3.Text = dzien15.punkty_suma
                    dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                    dzien15.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                Else
                    dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    dzien15.punkty_suma += 0
                    dzien15.Label3.Text = dzien15.punkty_suma

                    dzien15.ListaPunktow.Add(0)

                End If
                dzien15.PictureBox2.Enabled = True
                dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' Runs after any host branch or none, so the result overlay appears at every session
            ' end.
            createEndPanel()
        End If
    End Sub

    ''' <summary>
    ''' Covers the whole control with a new translucent black layer (alpha 100) docked to fill,
    ''' centres the 276 × 382 result panel in it, and lets DzienneCwiczenia_class fill it using the
    ''' floored score.
    ''' </summary>
    Private Sub createEndPanel()
        ' Disables the exercise panel so it takes no input under the overlay.
        Panel1_nieRes.Enabled = False
        Dim Panel As New Panel With {
            .Dock = DockStyle.Fill,
            .BackColor = Color.FromArgb(100, Color.Black)
        }
        Me.Controls.Add(Panel)
        Dim panelKoncowy As Panel = panel_odpowiedzi2
        panelKoncowy.Size = New Size(276, 382)
        ' Centring uses the layer's size after it has been docked into the control.
        panelKoncowy.Location = New Point((Panel.Width - 276) / 2, (Panel.Height - 382) / 2)
        panelKoncowy.BorderStyle = BorderStyle.FixedSingle
        panelKoncowy.BackColor = Color.FromArgb(85, 164, 235)
        ' panel_odpowiedzi2 is the same object on every call, so adding it to a new layer moves it
        ' there from any earlier layer.
        Panel.Controls.Add(panel_odpowiedzi2)
        DzienneCwiczenia_class.DodajTresc(Math.Floor(PPW_cwiczenie1_nw.punkty), panel_odpowiedzi2, "PPW_wDwochLiniach")
        ' BringToFront keeps the layer above the control's other children.
        Panel.BringToFront()
    End Sub

    ''' <summary>
    ''' Grades the pair on screen (licznik2), locks the input, and counts a wrong answer when
    ''' checker2 has turned the box Tomato. The same logic runs for Enter in TextBox1_KeyDown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3_nieRes.Click
        PPW_cwiczenie1_nw.checker2(TextBox1_nieRes, poziom, licznik2)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        If (TextBox1_nieRes.BackColor = Color.Tomato) Then
            niepoprawne += 1
        End If
        'pokazywanie potem nąowego zadania
        If (niepoprawne >= 4) Then
            ' Four or more wrong answers at block end drop the level. The poziom / 2 bonus is
            ' still added (poziom 10 gives 5), the panel turns Tomato, and Timer5 calls
            ' zmniejszpoziom after its interval.
            If (pytanieczyzwiekszycPoziom = True) Then
                niepoprawne = 0
                PPW_cwiczenie1_nw.punkty += poziom / 2
                Panel2_nieRes.BackColor = Color.Tomato
                Timer5.Start()
            Else
                ' Mid-block, Timer4 starts the next pair after a pause, whatever the count;
                ' niepoprawne keeps growing across the block.
                Timer4.Start()
            End If


        Else
            ' The block ended with fewer than four wrong answers: the same bonus is added, the
            ' panel turns green, and the user chooses between Button2 (next level) and Button4
            ' (repeat).
            If (pytanieczyzwiekszycPoziom = True) Then
                niepoprawne = 0
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True
                PPW_cwiczenie1_nw.punkty += poziom / 2
                Panel2_nieRes.BackColor = Color.YellowGreen
            Else
                Timer4.Start()
            End If


        End If


    End Sub

    ''' <summary>
    ''' Wrong answers in the current block; reset only when a block ends.
    ''' </summary>
    Dim niepoprawne As Integer = 0

    ''' <summary>
    ''' One-shot pause between the red block-end panel and the level drop.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszpoziom()
    End Sub
    ''' <summary>
    ''' Lowers the level by three only if it stays above 0 (4 becomes 1, 3 stays 3), replaces
    ''' Button2's text, builds a new block and starts the next blink phase. The score and the Panel6
    ''' clock keep running.
    ''' </summary>
    Private Sub zmniejszpoziom()

        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If poziom - 3 > 0 Then
            poziom -= 3
            ' Replaces the text that Button2_Click sets when the level reaches 99.
            Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        End If
        Label3.Text = poziom.ToString()

        If (liczbyLitery) Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 20)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False

        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        ' Same units-digit timing and answer length as Button1_Click, recomputed for the lowered
        ' level.
        Dim zmiennaWysokos As Integer = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10
        Timer2.Interval = 600 - (zmiennaWysokos * 15)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString

        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()


        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Next level: raises poziom by one while it is below 99; at 99 the level stays and the button
    ''' says so. The rest matches zmniejszpoziom.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If (poziom < 99) Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If
        Label3.Text = poziom.ToString()

        If (liczbyLitery) Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 20)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False

        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        Dim zmiennaWysokos As Integer = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10
        Timer2.Interval = 600 - (zmiennaWysokos * 15)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString

        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()


        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Repeats the current level with a fresh block of rows; otherwise it restarts the round the
    ''' same way as Button2_Click.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4_nieRes.Click


        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If (liczbyLitery) Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 20)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False

        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        Dim zmiennaWysokos As Integer = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10
        Timer2.Interval = 600 - (zmiennaWysokos * 15)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()


        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Pause after a mid-block answer: clears the answer box and restarts the blink phase, which
    ''' then shows the pair at licznik.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""
        timer_migaka_kropki = 0
        ' Interval recomputed from the units digit, as at session start.
        Dim zmiennaWysokos As Integer = poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10
        Timer2.Interval = 600 - (zmiennaWysokos * 15)
        Timer3.Start()

    End Sub

    ''' <summary>
    ''' Enter submits exactly like Button3_Click; other keys reach the box unchanged.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                PPW_cwiczenie1_nw.checker2(TextBox1_nieRes, poziom, licznik2)
                TextBox1_nieRes.Enabled = False
                Button3_nieRes.Enabled = False

                Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black
                Label4_nieRes.ForeColor = Color.Black
                Label1_nieRes.ForeColor = Color.Black
                If (TextBox1_nieRes.BackColor = Color.Tomato) Then
                    niepoprawne += 1
                End If

                If (niepoprawne >= 4) Then
                    If (pytanieczyzwiekszycPoziom = True) Then
                        niepoprawne = 0

                        PPW_cwiczenie1_nw.punkty += poziom / 2
                        Panel2_nieRes.BackColor = Color.Tomato

                        Timer5.Start()
                    Else
                        Timer4.Start()
                    End If

                Else
                    If (pytanieczyzwiekszycPoziom = True) Then
                        niepoprawne = 0
                        Button4_nieRes.Enabled = True
                        Button2_nieRes.Enabled = True

                        PPW_cwiczenie1_nw.punkty += poziom / 2
                        Panel2_nieRes.BackColor = Color.YellowGreen
                    Else
                        Timer4.Start()
                    End If

                End If
        End Select

    End Sub
    ''' <summary>
    ''' Font for the four item labels, starting at Arial 24 bold; Button5_Click replaces it and caps
    ''' the size at 30.
    ''' </summary>
    Public FontStandard As New Drawing.Font("Arial", 24, FontStyle.Bold)

    ''' <summary>
    ''' Extra width per character step in the strip formula; starts at 1 and is recomputed on each
    ''' font change, possibly to a negative value.
    ''' </summary>
    Dim zmiennawielkoscitekstu As Integer = 1
    ''' <summary>
    ''' Width of Label8_nieRes's text, measured with the font in use before the dialog.
    ''' </summary>
    Dim szerokoscTekstu As Size


    ''' <summary>
    ''' Changes the item font: measures the current text, lets the user pick a font capped at 30
    ''' points, then derives zmiennawielkoscitekstu, resizes the panels and applies the font to the
    ''' four labels.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5_nieRes.Click

        Dim szerokoscCyfry As String = Label8_nieRes.Text
        szerokoscTekstu = TextRenderer.MeasureText(szerokoscCyfry, FontStandard)
        FontDialog1.Font = FontStandard

        Dim result = FontDialog1.ShowDialog()
        ' Cancel keeps FontStandard, but the margin is still recomputed below.
        If Not result = Windows.Forms.DialogResult.Cancel Then
            ' Sizes of 30 or more are rebuilt as 30 with the same family and style.
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Drawing.Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                FontStandard = FontDialog1.Font
            Else
                FontStandard = FontDialog1.Font
            End If

        End If
        Dim FontTest As String = "B"
        Dim liczba2 As Size = TextRenderer.MeasureText(FontTest, FontStandard)
        ' Margin = width of "B" in the new font times (tens + 1), minus the old text width. If "B"
        ' measured 40, poziom were 23 and the old text measured 60, it would be 40 × 3 − 60 = 60.
        zmiennawielkoscitekstu = (liczba2.Width * (Math.Floor(poziom / 10) + 1)) - szerokoscTekstu.Width
        SzerokoscWysokows2()

        ' The labels take the new font after the panels have been resized.
        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard
        Label1_nieRes.Font = FontStandard
        Label4_nieRes.Font = FontStandard
    End Sub

    ''' <summary>
    ''' Swallows the Enter character so the key TextBox1_KeyDown already acts on is not processed by
    ''' the text box as input.
    ''' </summary>
    Private Sub TextBox1_nieRes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True

    End Sub
End Class
