''' <summary>
''' Runs a square-memory exercise inside a host form. A grid of squares is built in Panel3 and a bar
''' moves on a timer; the grid then goes to UkryjTabeleKwadratow and the answer is checked, after
''' which the level moves up or down for the next round. start sets up the first round. Timer1_Tick
''' or Button1_Click ends the memorizing phase, and Button3_Click alternates between verifying and
''' building the next grid. check receives the final score, updates whichever day or random-training
''' form is open, then covers the control with a results overlay. The control sizes itself to its
''' parent through the parent's Resize event.
''' </summary>
Public Class dzien1_zadanie5
    ''' <summary>
    ''' Parent whose Resize event is currently hooked. It is kept so Osiagniecia_ParentChanged can
    ''' unhook the old parent before hooking a new one.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Builds, hides and scores the grid inside Panel3, and holds round state read here. start
    ''' resets zycia to 3, and poziomwyzej decides the next level in Button3_Click.
    ''' </summary>
    Dim generator_kwadratow As New techniki_pamieciowe_kwadraty_class
    ''' <summary>
    ''' Passed to both na_loadzie and na_exicie in check, in that order, whenever the final score is
    ''' positive.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    ''' <summary>
    ''' Current level. It drives the grid size through poziom2, is shown in Label3, moves by one
    ''' after each round, and is saved with the result in check.
    ''' </summary>
    Public poziom As Integer
    ''' <summary>
    ''' Grid column count, derived as Floor(poziom / 10) + 1: levels 1 to 9 give 1, 10 to 19 give 2,
    ''' and 25 gives 3. It sets Panel3's side and the countdown tick interval.
    ''' </summary>
    Dim poziom2 As Integer
    ''' <summary>
    ''' Score shown in Label2 after each verification and used to derive the row count of the next
    ''' grid. check overwrites it with the final value it is given.
    ''' </summary>
    Dim punkty As Integer = 0
    ''' <summary>
    ''' Mode flag saved from start so later rounds rebuild the grid in the same mode. True is sent
    ''' to stworzTabeleKwadratow as False, and vice versa.
    ''' </summary>
    Dim LiczbyLiteryPublicz As Boolean
    ''' <summary>
    ''' Set to 0 by start and to 1 after each verification. Button3_Click enables Button2 for the
    ''' next round only when it is 1, and Button2_Click disables Button2 once it reads 0.
    ''' </summary>
    Dim koloratunkowe As Integer = 0
    ''' <summary>
    ''' Scales every child control by one factor in the Load handler when the control is smaller
    ''' than the 1100 x 680 layout.
    ''' </summary>
    Dim Resizer As Resizer = New Resizer
    ''' <summary>
    ''' True while Button3 verifies the grid, False while it builds the next round; each click of
    ''' Button3 flips it.
    ''' </summary>
    Dim zwernas As Boolean = True
    Dim kontroler As Integer = 0
    ''' <summary>
    ''' Results panel placed on the dark overlay by createEndPanel and filled by DodajTresc. Because
    ''' it is a field, the same instance is reused if the overlay is built again.
    ''' </summary>
    Dim panel_odpowiedzi2 As Panel = New Panel
    Dim _label11 As Label = New Label
    Dim _label22 As Label = New Label
    Dim _label33 As Label = New Label
    ''' <summary>
    ''' Fills the results panel with the final score under the exercise key.
    ''' </summary>
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Date list handed to na_loadzie together with the exercise key whenever a positive score is
    ''' saved.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    ''' <summary>
    ''' Progress-chart helper that check uses to read the best stored score and to save the new
    ''' result.
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Passed to na_loadzie alongside the date list and data_najwiekszaZBazy.
    ''' </summary>
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' Handles this control's own Resize and also, through the AddHandler in
    ''' Osiagniecia_ParentChanged, the parent's Resize. A change on either side therefore re-fits
    ''' the control.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Stretches the control to fill its parent's client area and pins it to the left edge; with no
    ''' parent it does nothing. Setting Width and Height raises this control's Resize again, which
    ''' reruns this method, but that nested pass assigns the same values.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Not Me.Parent Is Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one. Without the RemoveHandler,
    ''' a former parent's resizes would still stretch this control to that parent's size, and
    ''' repeated reparenting would stack handlers.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ParentChanged
        If Not _lastParent Is Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        ' The new parent is recorded before its hook is added, so the next parent change knows
        ' exactly which handler to remove.
        _lastParent = Me.Parent

        If Not Me.Parent Is Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fits the control at once rather than waiting for the new parent's next resize.
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Shrinks the layout when the control is smaller than the 1100 x 680 design size, then centers
    ''' the grid panel and the panel below it. One scale for both axes keeps the controls'
    ''' proportions. When the control is large enough, nothing is scaled and only the two centering
    ''' lines at the end run.
    ''' </summary>
    Private Sub techniki_pamieciowe_kwadrat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The scale is the smaller of the two ratios when both sides are short, or the ratio of the
        ' one short side. Example: 968 x 620 gives 968/1100 = 0.88 and 620/680 ≈ 0.912, so the
        ' scale is 0.88.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim scale As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    scale = Me.Width / 1100
                Else
                    scale = Me.Height / 680
                End If
            Else
                ' With one side at or above its design size, that side's ratio is at least 1. This
                ' branch therefore picks the same value that taking the smaller of the two ratios
                ' would.
                If Me.Width < 1100 Then
                    scale = Me.Width / 1100
                Else
                    scale = Me.Height / 680
                End If
            End If
            ' FindAllControls is called on this control before ResizeAllControlsproc applies the
            ' factor, and the same scale is passed for horizontal and vertical.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, scale, scale, False)
            ' After scaling, the edge panels are re-anchored. Panel2 goes to the bottom-left with
            ' a 5 px margin and Panel14 just right of it on the same row. Panel5 goes to the
            ' bottom-right and Panel7 to the top-left corner.
            Panel2.Location = New Point(5, Me.Height - Panel2.Height - 5)
            Panel7.Location = New Point(2, 2)
            Panel14.Location = New Point(Panel2.Location.X + Panel2.Width + 5, Panel2.Location.Y)
            Panel5.Location = New Point(Me.Width - Panel5.Width - 5, Panel2.Location.Y)
        End If
        ' Panel3 is centered horizontally. Vertically the formula reduces to (Panel2.Y -
        ' Panel3.Height - Panel1.Height) / 2, which centers the Panel3 and Panel1 pair in the
        ' space above Panel2. Example: Panel2.Y = 600, Panel3 300 high and Panel1 60 high give Y =
        ' 120. Panel1 then sits at 425 and ends at 485, leaving 120 px above and 115 px below. The
        ' Double results are rounded to whole pixels when passed to Point.
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, (Panel2.Location.Y - Panel3.Height + Panel1.Height) / 2 - Panel1.Height)
        ' Panel1 sits 5 px under Panel3, so every place that moves or resizes Panel3 repeats this
        ' line right after.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel3.Location.Y + Panel3.Height + 5)

    End Sub
    ''' <summary>
    ''' Starts the first round at level poz in the given mode, with lives reset to 3 and
    ''' koloratunkowe reset to 0. Panel3 is hidden while its grid is rebuilt and resized, then
    ''' shown, and Timer1 starts the memorizing countdown. Button3 stays disabled until Timer1_Tick
    ''' or Button1_Click ends that phase.
    ''' </summary>
    Sub start(ByVal poz As Integer, ByVal literyLiczby As Boolean)
        poziom = poz
        koloratunkowe = 0
        generator_kwadratow.zycia = 3
        Label3.Text = poziom.ToString
        LiczbyLiteryPublicz = literyLiczby
        Panel3.Visible = False
        poziom2 = Math.Floor(poziom / 10) + 1
        ' Panel3 is square, 180 px plus 120 px per column: one column gives 300 x 300, two give
        ' 420 x 420.
        Panel3.Width = (180 + (120 * poziom2))
        Panel3.Height = (180 + (120 * poziom2))
        ' The mode flag is passed inverted: literyLiczby True reaches the generator as False.
        If literyLiczby = True Then
            ' The third argument is the level itself. This matches the minimum row count that
            ' Button3_Click enforces for later rounds.
            generator_kwadratow.stworzTabeleKwadratow(Panel3, poziom2, poz, False, poziom)
        Else
            generator_kwadratow.stworzTabeleKwadratow(Panel3, poziom2, poz, True, poziom)
        End If
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, (Panel2.Location.Y - Panel3.Height + Panel1.Height) / 2 - Panel1.Height)
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel3.Location.Y + Panel3.Height + 5)
        Button3.Enabled = False
        Button1.Enabled = True
        ' Panel6 is the countdown bar. It must start at X = 0 because Timer1_Tick stops only when
        ' X reaches exactly -120.
        Panel6.Location = New Point(0, 0)
        Panel3.Visible = True
        zwernas = True
        ' Button3 starts in its verify role, matching zwernas = True.
        Button3.Text = "Zweryfikuj"
        Panel3.Visible = True
        ' Tick interval in ms is 150 per column, plus 3000 more per tick once poziom2 reaches 10
        ' (level 90). A countdown takes 120 ticks, so one column gives about 18 s of memorizing
        ' and two columns about 36 s.
        Timer1.Interval = (25 * (poziom2 * 2 * 3) + Math.Floor(poziom2 / 10) * 1000 * 3)
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Moves the countdown bar one pixel left per tick. At the 120th tick it ends the memorizing
    ''' phase with the same steps as Button1_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim punkt As Point = New Point
        ' Location returns a copy of the Point structure, so X is changed on a local and written
        ' back; assigning Panel6.Location.X directly is not allowed.
        punkt = Panel6.Location
        punkt.X = punkt.X - 1
        Panel6.Location = punkt
        ' The equality test relies on the bar starting at 0 and moving by exactly 1. Both start
        ' and Button3_Click reset it before starting the timer.
        If punkt.X = -120 Then
            ' The grid goes to UkryjTabeleKwadratow, verification is enabled, the early-end button
            ' is disabled, and the bar returns to 0 for the next round.
            generator_kwadratow.UkryjTabeleKwadratow(Panel3)
            Button3.Enabled = True
            Button1.Enabled = False
            Panel6.Location = New Point(0, 0)
            Timer1.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Ends the exercise visually. Panel3 is disabled so the grid takes no more input, and a
    ''' translucent black panel docked to fill this control is added. The fixed 276 x 382 results
    ''' panel is then centered on it and filled by DodajTresc with the score.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False
        Dim _panel As New Panel
        With _panel
            .Dock = DockStyle.Fill
            ' Alpha 100 of 255 darkens the exercise underneath while leaving it visible.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(_panel)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Centered inside the overlay. If the overlay is smaller than 276 x 382, the offsets
            ' go negative and the panel is clipped at its edges.
            .Location = New Point((_panel.Width - 276) / 2, (_panel.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        _panel.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "Techniki_pamieciowe_KwadratyPamieciowe")
        ' A newly added control sits behind its existing siblings, so BringToFront is what lets
        ' the overlay cover the exercise.
        _panel.BringToFront()
    End Sub
    ''' <summary>
    ''' Button3 alternates between two jobs, chosen by zwernas. In the verify step the generator
    ''' scores the grid using punkty and the level. In the next step the level moves, a new grid is
    ''' built and the countdown restarts.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If zwernas = True Then
            ' Label2 is refreshed from punkty right after this call, and punkty later feeds the
            ' row count of the next grid.
            generator_kwadratow._Label_Popraw(punkty, 0, poziom)
            zwernas = False
            ' Records that a verification happened, which is what enables Button2 for the next
            ' round.
            koloratunkowe = 1
            Label2.Text = punkty.ToString
            Button3.Text = "Następny"
        Else
            ' The generator's poziomwyzej decides the direction: up by one, or down by one but
            ' never from 1 to 0.
            If generator_kwadratow.poziomwyzej = True Then
                poziom += 1
            Else
                If poziom - 1 <> 0 Then
                    poziom -= 1
                End If
            End If
            Label3.Text = poziom.ToString
            poziom2 = Math.Floor(poziom / 10) + 1
            Dim kolumny As Integer = 1
            Dim wiersze As Integer = 1
            ' Interval recomputed for the new poziom2 with the same formula as start, before
            ' Timer1 is restarted below.
            Timer1.Interval = (25 * (poziom2 * 2 * 3) + Math.Floor(poziom2 / 10) * 1000 * 3)
            ' kolumny uses the same formula as poziom2, so it already equals poziom2 when compared
            ' below.
            kolumny = 1 + Math.Floor(poziom / 10)
            ' Rows grow by one for every 25 points, after 25 points per extra column are taken
            ' off. Example: 60 points with one column give 1 + Floor(60 / 25) = 3. With two
            ' columns they give 1 + Floor(35 / 25) = 2.
            wiersze = 1 + Math.Floor((punkty - ((kolumny - 1) * 25)) / 25)
            If poziom2 > kolumny Then
                kolumny = poziom2
            End If
            ' Rows are raised to at least the level, so at level 5 with 60 points the grid gets 5
            ' rows, not 3.
            If poziom > wiersze Then
                wiersze = poziom
            End If
            ' Panel3 stays square, and its side depends only on the column count, by the same 180
            ' + 120 per column rule as start.
            Panel3.Width = (180 + (120 * kolumny))
            Panel3.Height = (180 + (120 * kolumny))
            ' Same inverted mode flag as in start, read from the stored LiczbyLiteryPublicz.
            If LiczbyLiteryPublicz = True Then
                generator_kwadratow.stworzTabeleKwadratow(Panel3, kolumny, wiersze, False, poziom)
            Else
                generator_kwadratow.stworzTabeleKwadratow(Panel3, kolumny, wiersze, True, poziom)
            End If
            ' The bar, buttons, caption and zwernas are put back into the memorizing state before
            ' the timer restarts, so the new countdown runs the full 120 ticks.
            Panel6.Location = New Point(0, 0)
            Button3.Enabled = False
            Button1.Enabled = True
            Button3.Text = "Zweryfikuj"
            zwernas = True
            Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, (Panel2.Location.Y - Panel3.Height + Panel1.Height) / 2 - Panel1.Height)
            Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel3.Location.Y + Panel3.Height + 5)
            Timer1.Start()
            ' Button2 is decided per round: it is enabled only when koloratunkowe is 1, which each
            ' verification sets.
            If koloratunkowe = 1 Then
                Button2.Enabled = True
            Else
                Button2.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finishes the exercise with final score _punkty, and both round buttons are disabled. Host
    ''' forms are checked in order from dzien1 to dzien30 and then losowe_treningi, and the first
    ''' one found open receives the result through its default instance. If none is open, no host is
    ''' updated, but the results overlay is still shown.
    ''' </summary>
    Public Sub check(ByVal _punkty As Integer)
        Button3.Enabled = False
        Button1.Enabled = False
        ' punkty is overwritten here so createEndPanel shows the final score passed in rather than
        ' the last round's value.
        punkty = _punkty
        If (Application.OpenForms.OfType(Of dzien1).Any) Then
            ' Enables the host's PictureBox2 with the next-exercise image, stretched to fit. In
            ' this branch that happens before the score is recorded; in the others it happens
            ' after.
            dzien1.PictureBox2.Enabled = True
            dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ' Only a positive score is added to the total and saved to the progress history. A
            ' score of zero or less is recorded in ListaPunktow as 0.
            If punkty > 0 Then
                dzien1.punkty_suma += punkty
                dzien1.ListaPunktow.Add(punkty)
                ' punkty_suma is converted to text implicitly for the label.
                dzien1.Label3.Text = dzien1.punkty_suma
                ' The best stored score is read before na_exicie saves this result, so the value
                ' added to najlepszeWyniki is the best from earlier runs.
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien1.najlepszeWyniki.Add(wynik)
                ' na_loadzie runs before na_exicie, and both receive the same data_najwiekszaZBazy
                ' field; keep that order if these calls change.
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                ' The best earlier score is still recorded for a non-positive run. najlepszeWyniki
                ' and ListaPunktow thus each gain exactly one entry per run either way.
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien1.najlepszeWyniki.Add(wynik)
                ' Adding 0 leaves the total unchanged; the label is rewritten with the same value.
                dzien1.punkty_suma += 0
                dzien1.Label3.Text = dzien1.punkty_suma
                ' A negative _punkty is stored as 0, never as its actual value.
                dzien1.ListaPunktow.Add(0)
            End If
        ElseIf (Application.OpenForms.OfType(Of dzien2).Any) Then
            ' dzien2 is reached only when no dzien1 form is open. An earlier match wins even if
            ' several host forms are open at once.
            If punkty > 0 Then
                dzien2.punkty_suma += punkty
                dzien2.ListaPunktow.Add(punkty)
                dzien2.Label3.Text = dzien2.punkty_suma
                ' Same key string as every other branch, so all hosts read from and write to one
                ' shared history for this exercise.
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien2.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien2.najlepszeWyniki.Add(wynik)
                dzien2.punkty_suma += 0
                dzien2.Label3.Text = dzien2.punkty_suma
                dzien2.ListaPunktow.Add(0)
            End If
            ' From this branch on, the next-exercise picture is enabled after the score is
            ' recorded.
            dzien2.PictureBox2.Enabled = True
            dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien3).Any) Then
            ' dzien3 receives the same steps: on a positive score, one entry each in ListaPunktow
            ' and najlepszeWyniki, then the two history calls.
            If punkty > 0 Then
                dzien3.punkty_suma += punkty
                dzien3.ListaPunktow.Add(punkty)
                dzien3.Label3.Text = dzien3.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien3.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien3.najlepszeWyniki.Add(wynik)
                dzien3.punkty_suma += 0
                dzien3.Label3.Text = dzien3.punkty_suma
                dzien3.ListaPunktow.Add(0)
            End If
            dzien3.PictureBox2.Enabled = True
            dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien4).Any) Then
            ' dzien4: the total grows only by a positive score; otherwise only the 0 entry and the
            ' best earlier score are added.
            If punkty > 0 Then
                dzien4.punkty_suma += punkty
                dzien4.ListaPunktow.Add(punkty)
                dzien4.Label3.Text = dzien4.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien4.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien4.najlepszeWyniki.Add(wynik)
                dzien4.punkty_suma += 0
                dzien4.Label3.Text = dzien4.punkty_suma
                dzien4.ListaPunktow.Add(0)
            End If
            dzien4.PictureBox2.Enabled = True
            dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien5).Any) Then
            ' dzien5: the label shows the running total after this run's points, not the run's own
            ' score.
            If punkty > 0 Then
                dzien5.punkty_suma += punkty
                dzien5.ListaPunktow.Add(punkty)
                dzien5.Label3.Text = dzien5.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien5.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien5.najlepszeWyniki.Add(wynik)
                dzien5.punkty_suma += 0
                dzien5.Label3.Text = dzien5.punkty_suma
                dzien5.ListaPunktow.Add(0)
            End If
            dzien5.PictureBox2.Enabled = True
            dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien6).Any) Then
            ' dzien6: na_exicie gets the level reached in the last round, which may differ from
            ' the level passed to start.
            If punkty > 0 Then
                dzien6.punkty_suma += punkty
                dzien6.ListaPunktow.Add(punkty)
                dzien6.Label3.Text = dzien6.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien6.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien6.najlepszeWyniki.Add(wynik)
                dzien6.punkty_suma += 0
                dzien6.Label3.Text = dzien6.punkty_suma
                dzien6.ListaPunktow.Add(0)
            End If
            dzien6.PictureBox2.Enabled = True
            dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien7).Any) Then
            ' dzien7: same two-path bookkeeping as above, selected by the sign of punkty.
            If punkty > 0 Then
                dzien7.punkty_suma += punkty
                dzien7.ListaPunktow.Add(punkty)
                dzien7.Label3.Text = dzien7.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien7.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien7.najlepszeWyniki.Add(wynik)
                dzien7.punkty_suma += 0
                dzien7.Label3.Text = dzien7.punkty_suma
                dzien7.ListaPunktow.Add(0)
            End If
            dzien7.PictureBox2.Enabled = True
            dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien8).Any) Then
            ' dzien8: on a positive score, the best earlier score is read before this result is
            ' saved, as in every branch.
            If punkty > 0 Then
                dzien8.punkty_suma += punkty
                dzien8.ListaPunktow.Add(punkty)
                dzien8.Label3.Text = dzien8.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien8.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien8.najlepszeWyniki.Add(wynik)
                dzien8.punkty_suma += 0
                dzien8.Label3.Text = dzien8.punkty_suma
                dzien8.ListaPunktow.Add(0)
            End If
            dzien8.PictureBox2.Enabled = True
            dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien9).Any) Then
            ' dzien9: a zero score never reaches na_loadzie or na_exicie, so nothing is written to
            ' the history.
            If punkty > 0 Then
                dzien9.punkty_suma += punkty
                dzien9.ListaPunktow.Add(punkty)
                dzien9.Label3.Text = dzien9.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien9.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien9.najlepszeWyniki.Add(wynik)
                dzien9.punkty_suma += 0
                dzien9.Label3.Text = dzien9.punkty_suma
                dzien9.ListaPunktow.Add(0)
            End If
            dzien9.PictureBox2.Enabled = True
            dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien10).Any) Then
            ' dzien10: identical handling; only the host form type differs.
            If punkty > 0 Then
                dzien10.punkty_suma += punkty
                dzien10.ListaPunktow.Add(punkty)
                dzien10.Label3.Text = dzien10.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien10.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien10.najlepszeWyniki.Add(wynik)
                dzien10.punkty_suma += 0
                dzien10.Label3.Text = dzien10.punkty_suma
                dzien10.ListaPunktow.Add(0)
            End If
            dzien10.PictureBox2.Enabled = True
            dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien11).Any) Then
            ' dzien11: the total, list and label are updated on the host's default instance.
            If punkty > 0 Then
                dzien11.punkty_suma += punkty
                dzien11.ListaPunktow.Add(punkty)
                dzien11.Label3.Text = dzien11.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien11.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien11.najlepszeWyniki.Add(wynik)
                dzien11.punkty_suma += 0
                dzien11.Label3.Text = dzien11.punkty_suma
                dzien11.ListaPunktow.Add(0)
            End If
            dzien11.PictureBox2.Enabled = True
            dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien12).Any) Then
            ' dzien12: the host's Label3 always mirrors punkty_suma after this branch runs.
            If punkty > 0 Then
                dzien12.punkty_suma += punkty
                dzien12.ListaPunktow.Add(punkty)
                dzien12.Label3.Text = dzien12.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien12.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien12.najlepszeWyniki.Add(wynik)
                dzien12.punkty_suma += 0
                dzien12.Label3.Text = dzien12.punkty_suma
                dzien12.ListaPunktow.Add(0)
            End If
            dzien12.PictureBox2.Enabled = True
            dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien13).Any) Then
            ' dzien13: same steps; a non-positive score still adds the best earlier score to
            ' najlepszeWyniki.
            If punkty > 0 Then
                dzien13.punkty_suma += punkty
                dzien13.ListaPunktow.Add(punkty)
                dzien13.Label3.Text = dzien13.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien13.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien13.najlepszeWyniki.Add(wynik)
                dzien13.punkty_suma += 0
                dzien13.Label3.Text = dzien13.punkty_suma
                dzien13.ListaPunktow.Add(0)
            End If
            dzien13.PictureBox2.Enabled = True
            dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien14).Any) Then
            ' dzien14: same steps, checked only after dzien1 to dzien13 were found closed.
            If punkty > 0 Then
                dzien14.punkty_suma += punkty
                dzien14.ListaPunktow.Add(punkty)
                dzien14.Label3.Text = dzien14.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien14.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien14.najlepszeWyniki.Add(wynik)
                dzien14.punkty_suma += 0
                dzien14.Label3.Text = dzien14.punkty_suma
                dzien14.ListaPunktow.Add(0)
            End If
            dzien14.PictureBox2.Enabled = True
            dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien15).Any) Then
            ' dzien15: na_loadzie is again followed by na_exicie with the same date field.
            If punkty > 0 Then
                dzien15.punkty_suma += punkty
                dzien15.ListaPunktow.Add(punkty)
                dzien15.Label3.Text = dzien15.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien15.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien15.najlepszeWyniki.Add(wynik)
                dzien15.punkty_suma += 0
                dzien15.Label3.Text = dzien15.punkty_suma
                dzien15.ListaPunktow.Add(0)
            End If
            dzien15.PictureBox2.Enabled = True
            dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien16).Any) Then
            ' dzien16: ListaPunktow gains punkty or 0, one entry per finished run.
            If punkty > 0 Then
                dzien16.punkty_suma += punkty
                dzien16.ListaPunktow.Add(punkty)
                dzien16.Label3.Text = dzien16.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien16.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien16.najlepszeWyniki.Add(wynik)
                dzien16.punkty_suma += 0
                dzien16.Label3.Text = dzien16.punkty_suma
                dzien16.ListaPunktow.Add(0)
            End If
            dzien16.PictureBox2.Enabled = True
            dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien17).Any) Then
            ' dzien17: identical bookkeeping; PictureBox2 is enabled once the score is recorded.
            If punkty > 0 Then
                dzien17.punkty_suma += punkty
                dzien17.ListaPunktow.Add(punkty)
                dzien17.Label3.Text = dzien17.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien17.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien17.najlepszeWyniki.Add(wynik)
                dzien17.punkty_suma += 0
                dzien17.Label3.Text = dzien17.punkty_suma
                dzien17.ListaPunktow.Add(0)
            End If
            dzien17.PictureBox2.Enabled = True
            dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien18).Any) Then
            ' dzien18: same two-path handling keyed on punkty > 0.
            If punkty > 0 Then
                dzien18.punkty_suma += punkty
                dzien18.ListaPunktow.Add(punkty)
                dzien18.Label3.Text = dzien18.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien18.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien18.najlepszeWyniki.Add(wynik)
                dzien18.punkty_suma += 0
                dzien18.Label3.Text = dzien18.punkty_suma
                dzien18.ListaPunktow.Add(0)
            End If
            dzien18.PictureBox2.Enabled = True
            dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien19).Any) Then
            ' dzien19: same steps as every other host branch.
            If punkty > 0 Then
                dzien19.punkty_suma += punkty
                dzien19.ListaPunktow.Add(punkty)
                dzien19.Label3.Text = dzien19.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien19.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien19.najlepszeWyniki.Add(wynik)
                dzien19.punkty_suma += 0
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.ListaPunktow.Add(0)
            End If
            dzien19.PictureBox2.Enabled = True
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien20).Any) Then
            ' dzien20: the positive path updates the total, list, label, best-score list and
            ' history, in that order.
            If punkty > 0 Then
                dzien20.punkty_suma += punkty
                dzien20.ListaPunktow.Add(punkty)
                dzien20.Label3.Text = dzien20.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien20.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien20.najlepszeWyniki.Add(wynik)
                dzien20.punkty_suma += 0
                dzien20.Label3.Text = dzien20.punkty_suma
                dzien20.ListaPunktow.Add(0)
            End If
            dzien20.PictureBox2.Enabled = True
            dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien21).Any) Then
            ' dzien21: same handling; the exercise key passed to the chart helper is unchanged.
            If punkty > 0 Then
                dzien21.punkty_suma += punkty
                dzien21.ListaPunktow.Add(punkty)
                dzien21.Label3.Text = dzien21.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien21.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien21.najlepszeWyniki.Add(wynik)
                dzien21.punkty_suma += 0
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.ListaPunktow.Add(0)
            End If
            dzien21.PictureBox2.Enabled = True
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien22).Any) Then
            ' dzien22: identical steps for this host.
            If punkty > 0 Then
                dzien22.punkty_suma += punkty
                dzien22.ListaPunktow.Add(punkty)
                dzien22.Label3.Text = dzien22.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien22.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien22.najlepszeWyniki.Add(wynik)
                dzien22.punkty_suma += 0
                dzien22.Label3.Text = dzien22.punkty_suma
                dzien22.ListaPunktow.Add(0)
            End If
            dzien22.PictureBox2.Enabled = True
            dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien23).Any) Then
            ' dzien23: identical steps for this host.
            If punkty > 0 Then
                dzien23.punkty_suma += punkty
                dzien23.ListaPunktow.Add(punkty)
                dzien23.Label3.Text = dzien23.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien23.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien23.najlepszeWyniki.Add(wynik)
                dzien23.punkty_suma += 0
                dzien23.Label3.Text = dzien23.punkty_suma
                dzien23.ListaPunktow.Add(0)
            End If
            dzien23.PictureBox2.Enabled = True
            dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien24).Any) Then
            ' dzien24: identical steps for this host.
            If punkty > 0 Then
                dzien24.punkty_suma += punkty
                dzien24.ListaPunktow.Add(punkty)
                dzien24.Label3.Text = dzien24.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien24.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien24.najlepszeWyniki.Add(wynik)
                dzien24.punkty_suma += 0
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.ListaPunktow.Add(0)
            End If
            dzien24.PictureBox2.Enabled = True
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien25).Any) Then
            ' dzien25: identical steps for this host.
            If punkty > 0 Then
                dzien25.punkty_suma += punkty
                dzien25.ListaPunktow.Add(punkty)
                dzien25.Label3.Text = dzien25.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien25.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien25.najlepszeWyniki.Add(wynik)
                dzien25.punkty_suma += 0
                dzien25.Label3.Text = dzien25.punkty_suma
                dzien25.ListaPunktow.Add(0)
            End If
            dzien25.PictureBox2.Enabled = True
            dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien26).Any) Then
            ' dzien26: identical steps for this host.
            If punkty > 0 Then
                dzien26.punkty_suma += punkty
                dzien26.ListaPunktow.Add(punkty)
                dzien26.Label3.Text = dzien26.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien26.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien26.najlepszeWyniki.Add(wynik)
                dzien26.punkty_suma += 0
                dzien26.Label3.Text = dzien26.punkty_suma
                dzien26.ListaPunktow.Add(0)
            End If
            dzien26.PictureBox2.Enabled = True
            dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien27).Any) Then
            ' dzien27: identical steps for this host.
            If punkty > 0 Then
                dzien27.punkty_suma += punkty
                dzien27.ListaPunktow.Add(punkty)
                dzien27.Label3.Text = dzien27.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien27.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien27.najlepszeWyniki.Add(wynik)
                dzien27.punkty_suma += 0
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.ListaPunktow.Add(0)
            End If
            dzien27.PictureBox2.Enabled = True
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien28).Any) Then
            ' dzien28: identical steps for this host.
            If punkty > 0 Then
                dzien28.punkty_suma += punkty
                dzien28.ListaPunktow.Add(punkty)
                dzien28.Label3.Text = dzien28.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien28.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien28.najlepszeWyniki.Add(wynik)
                dzien28.punkty_suma += 0
                dzien28.Label3.Text = dzien28.punkty_suma
                dzien28.ListaPunktow.Add(0)
            End If
            dzien28.PictureBox2.Enabled = True
            dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien29).Any) Then
            ' dzien29: identical steps for this host.
            If punkty > 0 Then
                dzien29.punkty_suma += punkty
                dzien29.ListaPunktow.Add(punkty)
                dzien29.Label3.Text = dzien29.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien29.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien29.najlepszeWyniki.Add(wynik)
                dzien29.punkty_suma += 0
                dzien29.Label3.Text = dzien29.punkty_suma
                dzien29.ListaPunktow.Add(0)
            End If
            dzien29.PictureBox2.Enabled = True
            dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of dzien30).Any) Then
            ' dzien30 is the last numbered host checked.
            If punkty > 0 Then
                dzien30.punkty_suma += punkty
                dzien30.ListaPunktow.Add(punkty)
                dzien30.Label3.Text = dzien30.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien30.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                dzien30.najlepszeWyniki.Add(wynik)
                dzien30.punkty_suma += 0
                dzien30.Label3.Text = dzien30.punkty_suma
                dzien30.ListaPunktow.Add(0)
            End If
            dzien30.PictureBox2.Enabled = True
            dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf (Application.OpenForms.OfType(Of losowe_treningi).Any) Then
            ' losowe_treningi is checked last, so it receives the result only when none of dzien1
            ' to dzien30 is open.
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                losowe_treningi.najlepszeWyniki.Add(wynik)
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_KwadratyPamieciowe", poziom)
            Else
                Dim wynik As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_KwadratyPamieciowe")
                losowe_treningi.najlepszeWyniki.Add(wynik)
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        ' Runs whatever host was found, including none. It comes after the host update, so the
        ' overlay shows the final punkty.
        createEndPanel()
    End Sub
    ''' <summary>
    ''' Ends memorizing early with the same steps as the last tick of Timer1_Tick. The grid goes to
    ''' UkryjTabeleKwadratow, verification is enabled, this button is disabled, the bar returns to 0
    ''' and the timer stops.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        generator_kwadratow.UkryjTabeleKwadratow(Panel3)
        Button3.Enabled = True
        Button1.Enabled = False
        Panel6.Location = New Point(0, 0)
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Hands the level and koloratunkowe to the generator's koloRatunkowe. Button2 is disabled
    ''' afterwards only if koloratunkowe then reads 0, and Button3_Click decides again each round
    ''' whether it is enabled.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        generator_kwadratow.koloRatunkowe(poziom, koloratunkowe)
        If koloratunkowe = 0 Then
            Button2.Enabled = False
        End If
    End Sub

End Class
