''' <summary>
''' A timed memory exercise: after a blinking lead-in, it briefly shows a left/right pair of values,
''' hides them, and lets the user type an answer that PPW_cwiczenie1_nw.checker judges. Start,
''' Button2, Button4 and zmniejszpoziom each reset the round state, rebuild the pair lists for
''' poziom and restart the cycle. In that cycle Timer3 blinks, generujLiczby shows a pair, Timer2
''' hides it via zaslon, then Enter or Button3 checks the answer and Timer4 starts the next pair.
''' After the last pair, wrong-answer count decides between a forced level drop (Timer5) and
''' offering level up or repeat (Button2/Button4). Timer1 slides Panel6 as a time bar and ends the
''' session with a score.
''' </summary>
Public Class PPW_cwiczenie1_nowe
    Dim PPW_cwiczenie1_nw As New PPW_cwiczenie1_nw
    ''' <summary>
    ''' Picks the first argument to generujIloscWierszy: True passes 0, False passes 1.
    ''' </summary>
    Dim liczbyLitery As Boolean
    ''' <summary>
    ''' Current level, 1..99 when raised by Button2. Its tens give ilosc = floor(poziom/10)+1 and
    ''' its units digit drives display speed and layout width.
    ''' </summary>
    Dim poziom As Integer
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Counts Timer3 blink ticks; after 7 toggles the next tick shows a pair.
    ''' </summary>
    Dim timer_migaka_kropki As Integer = 0
    Dim migawka As Boolean = True
    ''' <summary>
    ''' Index of the next pair to show; wraps to 0 after the last one.
    ''' </summary>
    Dim licznik As Integer
    ''' <summary>
    ''' Index of the pair currently on screen, passed to checker so the answer is judged against the
    ''' shown pair even though licznik has already advanced.
    ''' </summary>
    Dim licznik2 As Integer
    ''' <summary>
    ''' Set when the last pair of the list has been shown, so the next checked answer closes the
    ''' list.
    ''' </summary>
    Dim pytanieczyzwiekszycPoziom As Boolean
    ''' <summary>
    ''' Timer2 ticks since the pair appeared; the pair is hidden on the third.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Wrong answers counted since the last reset; only reset by Start and when a list closes.
    ''' </summary>
    Dim niepoprawne As Integer = 0
    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be removed when
    ''' the parent changes.
    ''' </summary>
    Dim _lastParent As Control
    Public FontStandard As New Font("Arial", 24, FontStyle.Bold)
    ''' <summary>
    ''' Extra width term fed into the layout formula, recomputed from font metrics in Button1_Click.
    ''' </summary>
    Dim zmiennawielkoscitekstu As Integer = 1
    ''' <summary>
    ''' Width of Label8's text in the font that was active before the last font dialog.
    ''' </summary>
    Dim szerokoscTekstu As Size

    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Stretches this control over the parent's whole client area; called on its own Resize and on
    ''' the parent's.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        ' Unsubscribe from the old parent first, otherwise its resizes would keep resizing this
        ' control after it moved.
        If _lastParent IsNot Nothing Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    Private Sub dzien1_zadanie2_nw_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' A scale factor of 1 needs no rescaling; otherwise all controls are scaled and the bottom
        ' panels re-anchored, since scaling changes their sizes.
        If poszerzaniePolaWidzenia_cwiczenie1.proc = 1 Then
        Else
            Resizer.FindAllControls(poszerzaniePolaWidzenia_cwiczenie1.NowaWersja)
            Resizer.ResizeAllControlsproc(poszerzaniePolaWidzenia_cwiczenie1.NowaWersja, poszerzaniePolaWidzenia_cwiczenie1.proc, poszerzaniePolaWidzenia_cwiczenie1.proc, False)
            Panel4.Location = New Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Me.Height - Panel4.Height - 5)
            Panel9.Location = New Point(Me.Width - Panel9.Width - 5, Me.Height - Panel4.Height - 5)

            Panel7.Location = New Point(2, 2)

        End If

        ' Centers Panel1_nieRes horizontally and vertically in the space above Panel4. "/" yields
        ' a Double, rounded back to Integer when building the Point.
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height) / 2)

        Application.DoEvents()

        ' Takes the level from another form's label text through implicit conversion; non-numeric
        ' text would raise an InvalidCastException here.
        poziom = poszerzaniePolaWidzenia_cwiczenie1.Label11.Text
        SzerokoscWysokows2()
        Panel1_nieRes.Visible = True
        ' My.Computer.Audio.Play defaults to background mode, so loading continues while the sound
        ' plays.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

    End Sub

    ''' <summary>
    ''' Begins a fresh session: stops the display timers, rebuilds the pair lists, zeroes score and
    ''' counters and restarts the time bar and blink lead-in.
    ''' </summary>
    Public Sub Start(lewel As Integer, _liczbyLitery As Boolean, proc As Double)
        Timer1.Stop()
        Timer2.Stop()
        Timer2_ttik = 0
        poziom = lewel
        liczbyLitery = _liczbyLitery
        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, lewel, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, lewel, 10)
        End If
        licznik = 0
        niepoprawne = 0
        Panel3_nieRes.Enabled = True
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        ' Panel6 at X = 0 is a full time bar; Timer1 moves it left one pixel per tick until -120.
        Panel6.Location = New Point(0, 0)
        PPW_cwiczenie1_nw.punkty = 0
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False

        Timer3.Stop()
        ' q is the units digit of poziom. For level 27: 27 - 2*10 = 7, so Timer2.Interval = 300 -
        ' 70 = 230 ms and the pair stays visible 3 ticks, about 690 ms.
        Dim q As Integer = poziom - (Math.Floor((poziom) / 10) + 1 - 1) * 10 'sterowanie czasem między
        Timer2.Interval = 300 - q * 10
        TextBox1_nieRes.Enabled = False
        Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        ' Input area is hidden while SzerokoscWysokows resizes it and shown again afterwards.
        Panel3_nieRes.Visible = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0
        migawka = True

        Label3.Text = poziom.ToString
        Label7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black
        Label7.Text = "-"
        Label8.Text = "-"
        ' Allows two characters per ilosc; level 27 gives ilosc 3, so 6 characters.
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor((poziom) / 10) + 1)

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()

    End Sub

    ''' <summary>
    ''' Alternates label colors on each tick while timer_migaka_kropki &lt; 7, then stops itself,
    ''' restores black/red and shows the next pair. Every path that restarts Timer3 must reset
    ''' timer_migaka_kropki first.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick


        If timer_migaka_kropki < 7 Then
            If migawka Then
                Label7.ForeColor = Color.Black
                Label8.ForeColor = Color.Black
                Label5.ForeColor = Color.Red
                migawka = False
            Else
                Label5.ForeColor = Color.Green
                Label7.ForeColor = Color.Red
                Label8.ForeColor = Color.Red
                migawka = True
            End If
            timer_migaka_kropki += 1
        Else
            Timer3.Stop()
            Label7.ForeColor = Color.Black
            Label8.ForeColor = Color.Black
            Label5.ForeColor = Color.Red
            generujLiczby()

        End If

    End Sub

    ''' <summary>
    ''' Shows pair licznik, remembers it in licznik2 and advances. Reaching the list count flags
    ''' end-of-list and wraps, so the answer to the last pair decides the level change.
    ''' </summary>
    Private Sub generujLiczby()

        Label7.Text = PPW_cwiczenie1_nw.listaL(licznik).ToString
        Label8.Text = PPW_cwiczenie1_nw.listaR(licznik).ToString
        licznik2 = licznik
        licznik += 1

        If licznik = PPW_cwiczenie1_nw.listaL.Count Then
            pytanieczyzwiekszycPoziom = True
            licznik = 0
        End If

        Timer2.Start()

    End Sub

    ''' <summary>
    ''' Sizes the exercise panels from w = 300 + ilosc*5 + ilosc*zmiennawielkoscitekstu*2 +
    ''' poziom2*15*ceil(ilosc/3). Level 27 with the default term 1: 300+15+6+105 = 426; 426+20 &lt;
    ''' 711, so Panel1 is 711 and Panel3 426. If w exceeds the form width, both are clamped to the
    ''' form width; otherwise Panel1 is w+40.
    ''' </summary>
    Private Sub SzerokoscWysokows()
        Dim szerokosc As Integer = Me.Width
        Dim ilosc As Integer = Math.Floor((poziom) / 10) + 1
        Dim poziom2 As Integer = poziom - (ilosc - 1) * 10
        ' Centered once with the old width and again at the end with the new one.
        Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie1.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        If 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3)) > szerokosc Then
            Panel1_nieRes.Width = szerokosc - 10
            Panel3_nieRes.Width = szerokosc - 50
        ElseIf 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3)) + 20 < 711 Then
            Panel1_nieRes.Width = 711
            Panel3_nieRes.Width = 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3))
        Else
            Panel1_nieRes.Width = 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3)) + 40
            Panel3_nieRes.Width = 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3))
        End If

        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        ' The two value areas split Panel3 roughly in half.
        prawo.Size = New Size(Panel3_nieRes.Width / 2 - 12, prawo.Size.Height)
        lewo.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo.Size.Height)

        Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie1.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
    End Sub


    ''' <summary>
    ''' Same layout calculation as SzerokoscWysokows; used on load and after a font change, so both
    ''' must be edited together.
    ''' </summary>
    Private Sub SzerokoscWysokows2()


        Dim szerokosc As Integer = Me.Width
        Dim ilosc As Integer = Math.Floor((poziom) / 10) + 1
        Dim poziom2 As Integer = poziom - (ilosc - 1) * 10

        Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie1.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        If 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3)) > szerokosc Then
            Panel1_nieRes.Width = szerokosc - 10
            Panel3_nieRes.Width = szerokosc - 50
        ElseIf 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3)) + 20 < 711 Then
            Panel1_nieRes.Width = 711
            Panel3_nieRes.Width = 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3))
        Else
            Panel1_nieRes.Width = 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3)) + 40
            Panel3_nieRes.Width = 300 + (ilosc * 5 + (ilosc * zmiennawielkoscitekstu * 2)) + poziom2 * 15 * (Math.Ceiling(ilosc / 3))
        End If

        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        prawo.Size = New Size(Panel3_nieRes.Width / 2 - 12, prawo.Size.Height)
        lewo.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo.Size.Height)

        Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie1.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)


    End Sub

    ''' <summary>
    ''' Hides the pair on the third tick and resets the counter for the next pair.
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
    ''' Recolors the pair white, which ends the display phase, and moves keyboard focus to the
    ''' enabled answer box.
    ''' </summary>
    Private Sub zaslon()
        TextBox1_nieRes.Enabled = True

        Label7.ForeColor = Color.White
        Label8.ForeColor = Color.White
        Button3_nieRes.Enabled = True
        TextBox1_nieRes.Select()
        TextBox1_nieRes.Focus()
    End Sub

    ''' <summary>
    ''' Time bar: each tick moves Panel6 one pixel left; at -120 the session ends. Timer1 is not
    ''' stopped between levels, so the bar measures the whole session.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim p As Point = Nothing
        p = Panel6.Location

        p.X -= 1
        Panel6.Location = p

        If p.X <= -120 Then
            'koniec czasu
            PPW_cwiczenie1_nw.punkty += poziom / 10
            Panel3_nieRes.Enabled = False
            Panel6.Location = New Point(0, 0)
            Timer1.Stop()
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
            Timer5.Stop()
            Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
            PrzydzielPunkty(Math.Floor(PPW_cwiczenie1_nw.punkty))

            Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

            TextBox1_nieRes.Enabled = False
            TextBox1_nieRes.Text = ""
            TextBox1_nieRes.BackColor = Color.White
            Button3_nieRes.Enabled = False
            Button4_nieRes.Enabled = False
            Button2_nieRes.Enabled = False
            ' Only after the session ends is the font button enabled.
            Button1_nieRes.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Records a new best score and its level on the parent form and tells the result form whether
    ''' it is a record. The result form has TopLevel cleared because WinForms refuses to add a
    ''' top-level form to Controls; it is then centered and shown.
    ''' </summary>
    Sub PrzydzielPunkty(punkty As Integer)
        If punkty > poszerzaniePolaWidzenia_cwiczenie1.najwiecejPunktow Then
            poszerzaniePolaWidzenia_cwiczenie1.najwiecejPunktow = punkty
            poszerzaniePolaWidzenia_cwiczenie1.lewel = poziom
            poszerzaniePolaWidzenia_cwiczenie1.Label10.Text = poszerzaniePolaWidzenia_cwiczenie1.najwiecejPunktow.ToString
            PPW_cwiczenie1_punkty.dobrze = True
        Else
            PPW_cwiczenie1_punkty.dobrze = False
        End If
        PPW_cwiczenie1_punkty.pkt = punkty
        PPW_cwiczenie1_punkty.TopLevel = False
        Me.Controls.Add(PPW_cwiczenie1_punkty)

        PPW_cwiczenie1_punkty.Location = New Point((Me.Width - PPW_cwiczenie1_punkty.Width) / 2, (Me.Height - PPW_cwiczenie1_punkty.Height) / 2)
        PPW_cwiczenie1_punkty.Show()
        PPW_cwiczenie1_punkty.BringToFront()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3_nieRes.Click

        ' checker colors the box Tomato on a wrong answer; that color is the only signal read
        ' here.
        PPW_cwiczenie1_nw.checker(TextBox1_nieRes, poziom, licznik2)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
        Label7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black

        If TextBox1_nieRes.BackColor = Color.Tomato Then
            niepoprawne += 1
        End If
        ' Four or more wrong answers at the end of a list lower the level after Timer5's delay.
        ' With fewer, the user chooses up or repeat. Before the end the next pair always follows
        ' via Timer4. The end-of-list bonus poziom/10 is added either way.
        If niepoprawne >= 4 Then
            If pytanieczyzwiekszycPoziom Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.Tomato
                PPW_cwiczenie1_nw.punkty += poziom / 10
                Timer5.Start()
            Else
                Timer4.Start()

            End If


        Else
            If pytanieczyzwiekszycPoziom Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.YellowGreen
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True
                PPW_cwiczenie1_nw.punkty += poziom / 10
            Else
                Timer4.Start()
            End If

        End If


    End Sub

    ''' <summary>
    ''' One-shot delay so the red panel is seen before the level drops.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszpoziom()
    End Sub
    ''' <summary>
    ''' Drops to the previous multiple of 5, or by one when already on one, never below 1: 27 -&gt;
    ''' 25, 25 -&gt; 24, 5 -&gt; 4, 3 stays 3, 1 stays 1. Then resets the round like Start but
    ''' leaves Panel6 and the score running.
    ''' </summary>
    Private Sub zmniejszpoziom()
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Dim q As Integer = poziom Mod 5
        If q = 0 Then
            If poziom - 1 = 0 Then
            Else
                poziom -= 1
            End If
        Else
            If poziom - q > 0 Then
                poziom -= q
            End If
        End If


        Label3.Text = poziom.ToString
        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 10)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        Dim p As Integer = poziom - (Math.Floor((poziom) / 10) + 1 - 1) * 10 'sterowanie czasem między
        Timer2.Interval = 300 - p * 10
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False

        Timer3.Stop()

        TextBox1_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0
        migawka = True

        Label3.Text = poziom.ToString
        Label7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black
        Label7.Text = "-"
        Label8.Text = "-"
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor((poziom) / 10) + 1)

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub
    ''' <summary>
    ''' Raises the level by one and starts a new list; at 99 the level stays and the button text
    ''' reports the maximum.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If poziom < 99 Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If


        Label3.Text = poziom.ToString
        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 10)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        Dim q As Integer = poziom - (Math.Floor((poziom) / 10) + 1 - 1) * 10 'sterowanie czasem między
        Timer2.Interval = 300 - q * 10
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False

        Timer3.Stop()

        TextBox1_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0
        migawka = True

        Label3.Text = poziom.ToString
        Label7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black
        Label7.Text = "-"
        Label8.Text = "-"
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor((poziom) / 10) + 1)

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Repeats the current level with a newly generated list.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 10)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Dim q As Integer = poziom - (Math.Floor((poziom) / 10) + 1 - 1) * 10 'sterowanie czasem między
        Timer2.Interval = 300 - q * 10

        Timer3.Stop()

        TextBox1_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False

        timer_migaka_kropki = 0
        migawka = True

        Label3.Text = poziom.ToString
        Label7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black
        Label7.Text = "-"
        Label8.Text = "-"
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor((poziom) / 10) + 1)

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub


    ''' <summary>
    ''' One-shot pause after a checked answer: clears the box and restarts the blink lead-in. Here
    ''' the units digit is weighted by 15, e.g. units 7 gives 300 - 105 = 195 ms per Timer2 tick.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""
        timer_migaka_kropki = 0
        Dim q As Integer = poziom - (Math.Floor((poziom) / 10) + 1 - 1) * 10 'sterowanie czasem między
        Timer2.Interval = 300 - q * 15
        Timer3.Start()
    End Sub


    ''' <summary>
    ''' Enter runs the same check and branching as Button3_Click; the two copies must be kept
    ''' identical.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                PPW_cwiczenie1_nw.checker(TextBox1_nieRes, poziom, licznik2)
                TextBox1_nieRes.Enabled = False
                Button3_nieRes.Enabled = False
                Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
                Label7.ForeColor = Color.Black
                Label8.ForeColor = Color.Black

                If TextBox1_nieRes.BackColor = Color.Tomato Then
                    niepoprawne += 1
                End If
                If niepoprawne >= 4 Then
                    If pytanieczyzwiekszycPoziom Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.Tomato
                        PPW_cwiczenie1_nw.punkty += poziom / 10
                        Timer5.Start()
                    Else
                        Timer4.Start()

                    End If


                Else
                    If pytanieczyzwiekszycPoziom Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.YellowGreen
                        Button4_nieRes.Enabled = True
                        Button2_nieRes.Enabled = True
                        PPW_cwiczenie1_nw.punkty += poziom / 10
                    Else
                        Timer4.Start()
                    End If

                End If


        End Select
    End Sub


    ''' <summary>
    ''' Changes the font of the pair labels, capped at 30 points. The layout term becomes the width
    ''' of "B" times ilosc minus the width of the current Label8 text in the old font. For example,
    ''' 20 px * 3 - 50 px = 10; it can be negative.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1_nieRes.Click
        Dim q As String = Label8.Text
        szerokoscTekstu = TextRenderer.MeasureText(q, FontStandard)
        ' On Cancel FontStandard keeps its value, but the width term is still recomputed below.
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then

        Else

            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                FontStandard = FontDialog1.Font
            Else
                FontStandard = FontDialog1.Font
            End If

        End If
        Dim s As String = "B"
        Dim t As Size = TextRenderer.MeasureText(s, FontStandard)
        zmiennawielkoscitekstu = (t.Width * (Math.Floor((poziom) / 10) + 1) - (szerokoscTekstu.Width))
        SzerokoscWysokows2()
        Label8.Font = FontStandard
        Label7.Font = FontStandard

    End Sub

    ''' <summary>
    ''' Marks Enter as handled in KeyPress so the box does not process it further; the answer is
    ''' already checked in KeyDown.
    ''' </summary>
    Private Sub TextBox1_nieRes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
        End If
    End Sub
End Class
