''' <summary>
''' A UserControl that fills its parent and runs a timed drill: after a blinking cue it shows the
''' left and right values of LiniaTrzySlowa_nm's current row, blanks them a few ticks later, and
''' scores the typed answer with LiniaTrzySlowa_nm.checker. Five timers carry control from step to
''' step. Timer3 blinks the cue and then calls generujLiczby, Timer2 hides the values, Timer4 moves
''' on to the next row, Timer5 lowers the level, and Timer1 slides Panel6 left as the overall clock.
''' Start, Button2, Button4 and zmniejszPoziom reset the same round state (licznik, flag, buttons,
''' MaxLength) before restarting Timer1 and Timer3. When Panel6 reaches -120 the run ends, and
''' PrzydzielPunkty shows the result and may update the best score held by LiniaItrzySlowa.
''' </summary>
Public Class liania_trzy_slowa_nowe

#Region "osiagniecia UserControl initialization"
  ''' <summary>
  ''' Parent whose Resize event is currently hooked, kept so the handler can be detached when the
  ''' control moves to another parent.
  ''' </summary>
  Private _lastParent As Control

  ''' <summary>
  ''' Handles this control's own Resize and, through AddHandler in ParentChanged, the parent's
  ''' Resize, so a change to either re-stretches the control.
  ''' </summary>
  Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    resizeToParentWidth()
  End Sub
  ''' <summary>
  ''' Stretches the control over the parent's client area; Top is left unchanged, and nothing
  ''' happens while the control has no parent.
  ''' </summary>
  Private Sub resizeToParentWidth()
    If Me.Parent IsNot Nothing Then
      Me.Left = 0
      Me.Width = Me.Parent.ClientSize.Width
      Me.Height = Me.Parent.ClientSize.Height
    End If
  End Sub
  ''' <summary>
  ''' Unhooks the old parent first; without this a previous parent would keep resizing the control
  ''' after it has been moved.
  ''' </summary>
  Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
    If _lastParent IsNot Nothing Then
      RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
    End If
    _lastParent = Me.Parent
    If Me.Parent IsNot Nothing Then
      AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
      ' Applies the new parent's size at once instead of waiting for its next Resize.
      resizeToParentWidth()
    End If
  End Sub
#End Region

#Region "poczatek testu"
  ''' <summary>
  ''' Holds the rows (slowoL/slowoR), the score (punkty) and the answer check; rows are requested
  ''' again through generujIloscWierszy(poziom) at each round start.
  ''' </summary>
  Private LiniaTrzySlowa_nm As New LiniaTrzySlowa_nm
  Private Sub dzien1_zadanie2_nw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    ' When proc is not 1, LiniaItrzySlowa.NowaWersja is passed to Resizer with proc for both axes,
    ' then the bottom panels are re-anchored: Panel4 bottom-left, Panel14 right of it, Panel9
    ' bottom-right, each 5 px from the edges.
    If LiniaItrzySlowa.proc <> 1 Then

      Resizer.FindAllControls(LiniaItrzySlowa.NowaWersja)
      Resizer.ResizeAllControlsproc(LiniaItrzySlowa.NowaWersja, LiniaItrzySlowa.proc, LiniaItrzySlowa.proc, False)

      Me.Panel4.Location = New Point(5, Me.Height - Me.Panel4.Height - 5)
      Me.Panel14.Location = New Point(Me.Panel4.Location.X + Me.Panel4.Width + 5, Me.Height - Me.Panel4.Height - 5)
      Me.Panel9.Location = New Point(Me.Width - Me.Panel9.Width - 5, Me.Height - Me.Panel4.Height - 5)
      Me.Panel7.Location = New Point(2, 2)
    End If

    ' Lets queued window messages run before Panel1_nieRes is placed from the current sizes.
    Application.DoEvents()

    '---------------------------
    Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, ((Panel4.Location.Y - Panel1_nieRes.Height) / 2))

    Label8_nieRes.Font = FontStandard
    Label7_nieRes.Font = FontStandard

    ' Splits the level shown in Label11 into tens and units: text "23" gives 2 and 3, so Panel3
    ' becomes 300 + (30 + 10) * 4 + 20 = 480 px wide. Non-numeric text makes this conversion
    ' throw.
    Dim jedenMilon As Integer = Math.Floor(LiniaItrzySlowa.Label11.Text / 10)
    Dim jedenMin As Integer = LiniaItrzySlowa.Label11.Text - jedenMilon * 10

    Panel3_nieRes.Width = 300 + (30 + jedenMilon * 5) * (jedenMin + 1) + 20

    Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

    prawo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 10, prawo_nieRes.Size.Height)
    lewo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)

    Dim a As String = Label8_nieRes.Text
    szerokoscTekstu = TextRenderer.MeasureText(a, FontStandard)
    ' Taken from Label11 here; Start later overwrites it with its argument.
    poziom = LiniaItrzySlowa.Label11.Text

    ' The path is relative to the application folder; Audio.Play with a path plays in the
    ' background, so loading goes on.
    My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

    SzerokoscWysokows()

    Panel1_nieRes.Visible = True

  End Sub
  ''' <summary>
  ''' Public entry that (re)starts a run at level lewel: stops the clock, returns Panel6 to 0,
  ''' clears counters and score, hides the answer area while it is resized, then restarts the clock
  ''' and the cue that leads to the first row.
  ''' </summary>
  Public Sub Start(ByVal lewel As Integer, ByVal _liczbyLitery As Integer)
    Timer1.Stop()
    Panel6.Location = New Point(0, 0)
    Panel3_nieRes.Enabled = True
    poziom = lewel
    slowaLiterowe = _liczbyLitery
    LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
    licznik = 0
    niepoprawne = 0
    pytanieczyzwiekszycPoziom = False
    ' Zero makes the next SzerokoscWysokows call apply the widest label padding, 120 px.
    trzyWielkosci = 0

    LiniaTrzySlowa_nm.punkty = 0

    Button2_nieRes.Enabled = False
    Button4_nieRes.Enabled = False
    Button3_nieRes.Enabled = False

    Timer3.Stop()
    TextBox1_nieRes.Enabled = False
    Panel3_nieRes.Visible = False
    Button3_nieRes.Visible = False
    TextBox1_nieRes.Visible = False

    timer_migaka_kropki = 0
    Button2_nieRes.Text = "Zwiększ poziom trudności >>"

    migawka = True
    Label3.Text = poziom.ToString

    Label7_nieRes.ForeColor = Color.Black
    Label8_nieRes.ForeColor = Color.Black
    Label7_nieRes.Text = "-"
    Label8_nieRes.Text = "-"
    ' Allowed answer length grows every ten levels: level 12 gives 2 * (1 + 3) + 1 = 9 characters.
    TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 3)) + 1

    SzerokoscWysokows()
    Panel3_nieRes.Visible = True
    Button3_nieRes.Visible = True
    TextBox1_nieRes.Visible = True

    Timer1.Start()
    Timer3.Start()

  End Sub
#End Region

#Region "zmienne wprowadzajace problemy"
  Private slowaLiterowe As Integer
  Private poziom As Integer
  ''' <summary>
  ''' Counter cycling 0 to 3 that SzerokoscWysokows uses to rotate the label padding.
  ''' </summary>
  Private trzyWielkosci As Integer
  Public FontStandard As New Font("Arial", 24, FontStyle.Bold)
  Private zmiennawielkoscitekstu As Integer = 1
  Private szerokoscTekstu As Size
  Private Resizer As New Resizer
  ''' <summary>
  ''' Wrong answers in the current round; five or more when the last row is checked lowers the
  ''' level.
  ''' </summary>
  Public niepoprawne As Integer = 0
#End Region

#Region "migajaca kropka"
  ''' <summary>
  ''' Ticks of the blinking cue so far; reset to 0 before each new row.
  ''' </summary>
  Private timer_migaka_kropki As Integer = 0
  Private migawka As Boolean = True
  Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
    ' Ticks that find 0 to 6 toggle the colours, seven flashes; the tick that finds 7 stops the
    ' cue and shows the row, so each row waits eight Timer3 intervals.
    If timer_migaka_kropki >= 7 Then
      Timer3.Stop()
      Label7_nieRes.ForeColor = Color.Black
      Label8_nieRes.ForeColor = Color.Black
      Label5_nieRes.ForeColor = Color.Red
      generujLiczby()
    Else
      If migawka Then
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label5_nieRes.ForeColor = Color.Red
        migawka = False
      Else
        Label5_nieRes.ForeColor = Color.Green
        Label7_nieRes.ForeColor = Color.Red
        Label8_nieRes.ForeColor = Color.Red
        migawka = True
      End If

      timer_migaka_kropki += 1
    End If

  End Sub
#End Region

#Region "generowanie sprawdzianu"

  ''' <summary>
  ''' Shows row licznik and keeps its index in licznik2, because licznik has already moved on by the
  ''' time the answer is checked; Timer2 then counts down to hiding the row.
  ''' </summary>
  Private Sub generujLiczby()

    Label7_nieRes.Text = LiniaTrzySlowa_nm.slowoL(licznik).ToString
    Label8_nieRes.Text = LiniaTrzySlowa_nm.slowoR(licznik).ToString

    licznik2 = licznik
    licznik += 1

    ' After the last row, wraps to 0 and sets the flag so the next checked answer closes the
    ' round.
    If licznik = LiniaTrzySlowa_nm.slowoL.Count Then
      pytanieczyzwiekszycPoziom = True
      licznik = 0
    End If

    Timer2.Start()

  End Sub

  Private licznik As Integer
  ''' <summary>
  ''' Index of the row last shown, which checker compares the answer against.
  ''' </summary>
  Private licznik2 As Integer
  ''' <summary>
  ''' True once the last row of the level has been shown.
  ''' </summary>
  Private pytanieczyzwiekszycPoziom As Boolean = False
  Private Sub SzerokoscWysokows()
    'szerokosc wysokosc obiektow
    '-----------------------------------------------------------------------------------------

    Dim wielkoscKontrolek As Integer = Me.Width

    Dim duzaLiterka As Integer = TextRenderer.MeasureText("B", FontStandard).Width

    ' Width for two values of (3 + tens of level) capital-B widths each: with B 20 px wide and
    ' level 12, 20 * 2 * 4 = 160, and units 2 give a needed width of 270 + 160 + 10 * 3 = 460.
    Dim liczba_duzychLiter As Integer = duzaLiterka * 2 * (3 + Math.Floor(poziom / 10))

    Dim jedenMilon As Integer = Math.Round(Math.Floor(poziom / 10))
    Dim jedenMin As Integer = (poziom - (jedenMilon * 10))

    ' Too wide for the control: both panels are clamped to it, Panel1 minus 10 px and Panel3 minus
    ' 50 px.
    If (270 + (liczba_duzychLiter)) + 10 * (jedenMin + 1) > wielkoscKontrolek Then
      Panel1_nieRes.Width = wielkoscKontrolek - 10
      Panel3_nieRes.Width = wielkoscKontrolek - 50
    Else
      ' Below 711 px only Panel3 changes; from 711 up Panel1 also grows to 40 px more than Panel3.
      If (270 + (liczba_duzychLiter)) + 10 * (jedenMin + 1) < 711 Then
        Panel3_nieRes.Width = (270 + (liczba_duzychLiter)) + 10 * (jedenMin + 1)
      Else
        Panel1_nieRes.Width = (270 + (liczba_duzychLiter)) + 10 * (jedenMin + 1) + 40
        Panel3_nieRes.Width = (270 + (liczba_duzychLiter)) + 10 * (jedenMin + 1)
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
      End If
    End If

    ' Each call steps the inner label padding through 120, 90 and 60 px and back, so the values
    ' shift from row to row.
    trzyWielkosci += 1
    If (trzyWielkosci = 1) Then
      Label8_nieRes.Padding = New Padding(0, 0, 120, 0)
      Label7_nieRes.Padding = New Padding(120, 0, 0, 0)
    ElseIf (trzyWielkosci = 2) Then
      Label8_nieRes.Padding = New Padding(0, 0, 90, 0)
      Label7_nieRes.Padding = New Padding(90, 0, 0, 0)
    ElseIf (trzyWielkosci = 3) Then
      Label8_nieRes.Padding = New Padding(0, 0, 60, 0)
      Label7_nieRes.Padding = New Padding(60, 0, 0, 0)
      trzyWielkosci = 0
    End If

    ' Re-centres Panel1 in the control and Panel3 in Panel1 after any width change.
    Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
    Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

    prawo_nieRes.Size = New Size((Panel3_nieRes.Width / 2) - 12, prawo_nieRes.Size.Height)
    lewo_nieRes.Size = New Size((Panel3_nieRes.Width / 2) - 10, lewo_nieRes.Size.Height)

  End Sub

  ''' <summary>
  ''' Ticks since the row was shown; reset on reaching 3 and when the clock ends the run.
  ''' </summary>
  Private Timer2_ttik As Integer = 0
  Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
    Timer2_ttik += 1
    If Timer2_ttik = 3 Then
      Timer2.Stop()
      zaslon()
      Timer2_ttik = 0
    End If
  End Sub

  ''' <summary>
  ''' Hides the row by turning its text white and hands the keyboard to the answer box.
  ''' </summary>
  Private Sub zaslon()
    TextBox1_nieRes.Enabled = True
    Label7_nieRes.ForeColor = Color.White
    Label8_nieRes.ForeColor = Color.White
    TextBox1_nieRes.Select()
    Button3_nieRes.Enabled = True
    TextBox1_nieRes.Focus()
  End Sub
#End Region

#Region "stoper"
  ''' <summary>
  ''' Panel6 moves one pixel left per tick, so a run lasts 120 Timer1 intervals.
  ''' </summary>
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Dim punkt As New Point
    punkt = Panel6.Location
    punkt.X -= 1
    Panel6.Location = punkt
    If punkt.X <= -120 Then

      ' The end of the run adds a quarter of the level (level 10 adds 2.5); the total is floored
      ' for display and for PrzydzielPunkty.
      LiniaTrzySlowa_nm.punkty += poziom / 4

      Panel3_nieRes.Enabled = False
      Panel6.Location = New Point(0, 0)

      ' Stops every timer so no pending blink, hide or level change fires after the end.
      Timer1.Stop()
      Timer2.Stop()
      Timer2_ttik = 0
      Timer3.Stop()
      Timer4.Stop()
      Timer5.Stop()

      Label2.Text = Math.Floor(LiniaTrzySlowa_nm.punkty).ToString
      PrzydzielPunkty(Math.Floor(LiniaTrzySlowa_nm.punkty))
    End If
  End Sub
#End Region

#Region "przydzielanie punktow"
  ''' <summary>
  ''' Records a new best score and its level on LiniaItrzySlowa only when strictly higher, sets
  ''' dobrze to tell the result window which case occurred, then embeds that window centred in this
  ''' control.
  ''' </summary>
  Public Sub PrzydzielPunkty(ByVal punkty As Integer)

    If punkty > LiniaItrzySlowa.najwiecejPunktow Then
      LiniaItrzySlowa.najwiecejPunktow = punkty
      LiniaItrzySlowa.lewel = poziom
      LiniaItrzySlowa.Label10.Text = LiniaItrzySlowa.najwiecejPunktow.ToString
      liniatrzyslowa_punkty.dobrze = True
    Else
      liniatrzyslowa_punkty.dobrze = False
    End If

    liniatrzyslowa_punkty.pkt = punkty

    ' A form must not be top-level before it can be added to Controls.
    liniatrzyslowa_punkty.TopLevel = False
    Me.Controls.Add(liniatrzyslowa_punkty)

    liniatrzyslowa_punkty.Location = New Point((Me.Width - liniatrzyslowa_punkty.Width) / 2, (Me.Height - liniatrzyslowa_punkty.Height) / 2)
    liniatrzyslowa_punkty.Show()
    liniatrzyslowa_punkty.BringToFront()

  End Sub
#End Region

#Region "sprawdzenie"
  ''' <summary>
  ''' Same flow as the Enter branch of TextBox1_KeyDown; any change must be made in both.
  ''' </summary>
  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3_nieRes.Click

    LiniaTrzySlowa_nm.checker(TextBox1_nieRes, poziom, licznik2)

    TextBox1_nieRes.Enabled = False
    Button3_nieRes.Enabled = False

    Label2.Text = Math.Floor(LiniaTrzySlowa_nm.punkty).ToString
    Label7_nieRes.ForeColor = Color.Black
    Label8_nieRes.ForeColor = Color.Black

    ' A wrong answer is recognised only by the Tomato back colour checker leaves on the text box.
    If TextBox1_nieRes.BackColor = Color.Tomato Then niepoprawne += 1

    If niepoprawne >= 5 Then


      ' Round over with five or more wrong: red panel, a half-level bonus (level 8 adds 4), then
      ' Timer5 lowers the level.
      If pytanieczyzwiekszycPoziom Then
        niepoprawne = 0
        Panel2_nieRes.BackColor = Color.Tomato

        LiniaTrzySlowa_nm.punkty += +poziom / 2

        licznik = 0
        licznik2 = 0

        Timer5.Start()
      Else
        ' Mid-round: Timer4 clears the box and restarts the cue for the next row, and the padding
        ' cycle advances.
        Timer4.Start()
        SzerokoscWysokows()
      End If

    Else
      ' Round over with fewer than five wrong: green panel, and the user may raise the level
      ' (Button2) or repeat it (Button4).
      If pytanieczyzwiekszycPoziom Then
        niepoprawne = 0
        Panel2_nieRes.BackColor = Color.YellowGreen

        LiniaTrzySlowa_nm.punkty += +poziom / 2

        licznik = 0
        licznik2 = 0

        Button4_nieRes.Enabled = True
        Button2_nieRes.Enabled = True
      Else

        Timer4.Start()
        SzerokoscWysokows()
      End If

    End If

  End Sub

  ''' <summary>
  ''' One-shot delay between the red panel and the level drop.
  ''' </summary>
  Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
    Timer5.Stop()
    zmniejszPoziom()
  End Sub
  Private Sub zmniejszPoziom()
    TextBox1_nieRes.Text = ""
    TextBox1_nieRes.BackColor = Color.White

    ' The level never goes below 1.
    If poziom - 1 <> 0 Then
      poziom -= 1
      Button2_nieRes.Text = "Zwiększ poziom trudności >>"
    End If

    Label3.Text = poziom.ToString

    ' Same reset as Button4_Click, except Timer1 was never stopped, so the clock keeps running.
    LiniaTrzySlowa_nm.generujIloscWierszy(poziom)

    Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
    licznik = 0
    pytanieczyzwiekszycPoziom = False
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

    Label7_nieRes.ForeColor = Color.Black
    Label8_nieRes.ForeColor = Color.Black
    Label7_nieRes.Text = "-"
    Label8_nieRes.Text = "-"
    TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 3)) + 1

    SzerokoscWysokows()

    Panel3_nieRes.Visible = True
    Button3_nieRes.Visible = True
    TextBox1_nieRes.Visible = True

    Timer1.Start()
    Timer3.Start()

  End Sub

  ''' <summary>
  ''' Raises the level by one up to 159; at 159 it stays and the button reports the maximum, then a
  ''' new round starts.
  ''' </summary>
  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2_nieRes.Click
    TextBox1_nieRes.Text = ""
    TextBox1_nieRes.BackColor = Color.White

    If poziom < 159 Then
      poziom += 1
    Else
      Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
    End If

    Label3.Text = poziom.ToString
    LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
    ' Re-enables the answer area, which is disabled when the clock runs out.
    Panel3_nieRes.Enabled = True

    Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
    licznik = 0
    pytanieczyzwiekszycPoziom = False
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

    Label7_nieRes.ForeColor = Color.Black
    Label8_nieRes.ForeColor = Color.Black
    Label7_nieRes.Text = "-"
    Label8_nieRes.Text = "-"
    TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 3)) + 1

    SzerokoscWysokows()

    Panel3_nieRes.Visible = True
    Button3_nieRes.Visible = True
    TextBox1_nieRes.Visible = True

    Timer1.Start()
    Timer3.Start()
  End Sub


  ''' <summary>
  ''' Repeats the current level with rows requested again.
  ''' </summary>
  Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4_nieRes.Click
    TextBox1_nieRes.Text = ""
    TextBox1_nieRes.BackColor = Color.White
    LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
    Panel3_nieRes.Enabled = True

    Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
    licznik = 0
    pytanieczyzwiekszycPoziom = False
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

    Label7_nieRes.ForeColor = Color.Black
    Label8_nieRes.ForeColor = Color.Black
    Label7_nieRes.Text = "-"
    Label8_nieRes.Text = "-"
    TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 3)) + 1

    SzerokoscWysokows()

    Panel3_nieRes.Visible = True
    Button3_nieRes.Visible = True
    TextBox1_nieRes.Visible = True

    Timer1.Start()
    Timer3.Start()
  End Sub

  ''' <summary>
  ''' One-shot pause after a mid-round answer: clears the box and restarts the cue, which then shows
  ''' the next row.
  ''' </summary>
  Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
    Timer4.Stop()
    TextBox1_nieRes.BackColor = Color.White
    TextBox1_nieRes.Text = ""
    timer_migaka_kropki = 0
    Timer3.Start()
  End Sub

  Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1_nieRes.KeyDown
    Select Case e.KeyCode
      Case Keys.Enter

        LiniaTrzySlowa_nm.checker(TextBox1_nieRes, poziom, licznik2)

        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False

        Label2.Text = Math.Floor(LiniaTrzySlowa_nm.punkty).ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black

        If TextBox1_nieRes.BackColor = Color.Tomato Then niepoprawne += 1

        If niepoprawne >= 5 Then


          If pytanieczyzwiekszycPoziom Then
            niepoprawne = 0
            Panel2_nieRes.BackColor = Color.Tomato

            LiniaTrzySlowa_nm.punkty += +poziom / 2

            licznik = 0
            licznik2 = 0

            Timer5.Start()
          Else
            Timer4.Start()
            SzerokoscWysokows()
          End If

        Else
          If pytanieczyzwiekszycPoziom Then
            niepoprawne = 0
            Panel2_nieRes.BackColor = Color.YellowGreen

            LiniaTrzySlowa_nm.punkty += +poziom / 2

            licznik = 0
            licznik2 = 0

            Button4_nieRes.Enabled = True
            Button2_nieRes.Enabled = True
          Else

            Timer4.Start()
            SzerokoscWysokows()
          End If
        End If

    End Select
  End Sub
#End Region

#Region "zmiana czcionki"
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1_nieRes.Click

    Dim a As String = Label8_nieRes.Text
    szerokoscTekstu = TextRenderer.MeasureText(a, FontStandard)

    ' Cancel keeps the old font, but the padding and label fonts below are still reapplied.
    If FontDialog1.ShowDialog <> DialogResult.Cancel Then
      ' Sizes of 30 points and up are replaced with 30 in the same family and style.
      If FontDialog1.Font.Size >= 30 Then
        FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)

        Label3.Font = FontDialog1.Font
        FontStandard = FontDialog1.Font

      Else
        Label3.Font = FontDialog1.Font
        FontStandard = FontDialog1.Font
      End If

    End If

    Dim c As String = "B"

    Dim szerokoscliterki = TextRenderer.MeasureText(c, FontStandard)

    zmiennawielkoscitekstu = (szerokoscliterki.Width * 3 + Math.Floor(LiniaItrzySlowa.Label11.Text / 10) - szerokoscTekstu.Width)
    SzerokoscWysokows()

    Label8_nieRes.Font = FontStandard
    Label7_nieRes.Font = FontStandard
  End Sub
#End Region

#Region "ograniczenie programu"
  ''' <summary>
  ''' KeyDown has already run the check by now; this stops the Enter character reaching the text
  ''' box.
  ''' </summary>
  Private Sub TextBox1_nieRes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
    'Jesli klawisz jest klawisz 'enter' to zostaje obsluzony
    If (e.KeyChar = ChrW(Keys.Return)) Then e.Handled = True
  End Sub
#End Region

End Class
