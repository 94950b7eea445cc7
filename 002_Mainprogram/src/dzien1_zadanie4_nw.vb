' Runs a timed recall drill inside a control that fills its parent. After a blinking cue, each
' entry of LiniaTrzySlowa_nm.slowoL is shown for three Timer2 ticks and then hidden, and the user
' types it back for checker to score. The timers run in a fixed chain: Timer3 blinks and calls
' generujLiczby, Timer2 hides the entry through zaslon, and the answer handlers start Timer4 (next
' entry) or Timer5 (lower level). Timer1 moves Panel6 as a countdown that ends the session,
' records the floored score on the first open day or training form and shows an overlay from
' createEndPanel. The level's tens and ones digits and measured text widths size Panel1_nieRes and
' Panel3_nieRes, which are re-centred after every change.
Imports System.Drawing.Drawing2D

Public Class dzien1_zadanie4_nw
    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be removed from
    ''' it when the control moves to another parent.
    ''' </summary>
    Dim _lastParent As Control
    ''' <summary>
    ''' Single shared drill object: the entries in slowoL, the running score punkty,
    ''' generujIloscWierszy and checker are all reached through this instance, so every round and
    ''' the final tally read the same state.
    ''' </summary>
    Dim LiniaTrzySlowa_nm As New PPW_tekstZlinia_nm
    Dim slowaLiterowe As Integer
    ''' <summary>
    ''' Current level, set by Start; Button2_Click raises it to at most 15 and zmniejszPoziom lowers
    ''' it to no less than 1.
    ''' </summary>
    Dim poziom As Integer
    Dim trzyWielkosci As Integer
    ''' <summary>
    ''' Font used to measure entry widths and to draw Label8_nieRes; Button1_Click can replace it,
    ''' capped at size 30.
    ''' </summary>
    Public FontStandard As New Font("Arial", 21.75, FontStyle.Bold)
    ''' <summary>
    ''' Width difference from the last font change, added twice in the level-based width formulas;
    ''' it is 1 until Button1_Click measures a real difference.
    ''' </summary>
    Dim zmiennawielkoscitekstu As Integer = 1
    ''' <summary>
    ''' Last text size measured in FontStandard; Button1_Click reads it as the width under the
    ''' previous font.
    ''' </summary>
    Dim szerokoscTekstu As Size
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Result panel created once with the control and placed on the end overlay by createEndPanel.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label          '----- Nazwa działania
    Dim _label22 As New Label          '----- Czas działania
    Dim _label33 As New Label          '----- Ilość zdobytych punktów
    ''' <summary>
    ''' These date and level fields are only handed to na_loadzie at the end of a session, and
    ''' data_najwiekszaZBazy is then passed on to na_exicie.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As Date
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    Dim poziommax As Integer = 0 '--- Zmienna do pobierania poziomu z bazy
    Dim lewel As Integer
    ''' <summary>
    ''' Blink steps done by Timer3 in the current cue; it must be back at 0 before Timer3 is
    ''' restarted, or the cue is cut short.
    ''' </summary>
    Dim timer_migaka_kropki As Integer = 0
    ''' <summary>
    ''' Blink phase: True means the next Timer3 step shows black and red, False means it swaps to
    ''' red and green.
    ''' </summary>
    Dim migawka As Boolean = True
    ''' <summary>
    ''' Index of the next entry generujLiczby will show; it wraps to 0 after the last entry.
    ''' </summary>
    Dim licznik As Integer
    ''' <summary>
    ''' Index of the entry currently on screen, which checker receives; it trails licznik by one
    ''' because generujLiczby advances licznik right after showing an entry.
    ''' </summary>
    Dim licznik2 As Integer
    ''' <summary>
    ''' Set while the last entry of slowoL is on screen; the answer handlers then close the round
    ''' instead of starting another entry.
    ''' </summary>
    Dim pytanieczyzwiekszycPoziom As Boolean
    '----
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Wrong answers in the current round; it is reset only when a round ends, and three or more at
    ''' that point lower the level.
    ''' </summary>
    Dim niepoprawne As Integer = 0

    ''' <summary>
    ''' Handles both this control's own Resize and, through the AddHandler in
    ''' Osiagniecia_ParentChanged, the parent's Resize, so the control re-fills its parent whenever
    ''' either one changes size.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Stretches the control over the parent's client area, pinning Left to 0 and leaving Top as it
    ''' is. Setting Width and Height inside a Resize handler raises Resize again, but on that pass
    ''' the sizes already match, so the bounds stay the same and the chain stops. Nothing happens
    ''' without a parent.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent Is Nothing = False Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one. Without the RemoveHandler,
    ''' a former parent's resizes would keep resizing this control after it was moved or removed.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' Handle event if controls parent changes.

        If _lastParent Is Nothing = False Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        ' Stored even when it is Nothing, so the next change does not unsubscribe from a parent
        ' that is no longer current.
        _lastParent = Me.Parent

        If Me.Parent Is Nothing = False Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fits the control at once instead of waiting for the new parent's next resize.
            resizeToParentWidth()
        End If
    End Sub


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' On load, scales the layout down when the control is smaller than the 1100 × 680 design size,
    ''' then centres the main panel. Me.Parent is read unconditionally further down, so the control
    ''' must already sit in a parent when it loads.
    ''' </summary>
    Private Sub dzien1_zadanie2_nw_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With Or, either side being short triggers scaling; a control at or above both sizes
        ' keeps its designed layout.
        If Me.Width < 1100 Or Me.Height < 680 Then

            Dim sizem As Double
            ' When both sides are short, the smaller ratio wins, so both sides fit.
            ' Example: 990 × 544 gives 0.9 and 0.8, so 0.8 is used and the width becomes 880.
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    sizem = Me.Width / 1100
                Else
                    sizem = Me.Height / 680
                End If
            Else
                ' Only one side is short here, so its ratio alone is used; for example 1200 × 612
                ' gives 612 / 680 = 0.9.
                If Me.Width < 1100 Then
                    sizem = Me.Width / 1100
                Else
                    sizem = Me.Height / 680
                End If
            End If
            ' The same factor is passed for both axes, so proportions are kept.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, sizem, sizem, False)
            ' After scaling, the bottom row is re-anchored to the bottom edge with a 5-pixel
            ' margin: Panel4 at the left, Panel14 just right of it and Panel9 flush right, all
            ' using Panel4's height for Y. A height of 544 and a Panel4 height of 80 give Y = 459.
            Panel4.Location = New Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Me.Height - Panel4.Height - 5)
            Panel9.Location = New Point(Me.Width - Panel9.Width - 5, Me.Height - Panel4.Height - 5)
            Panel7.Location = New Point(2, 2)
        End If
        ' Processes queued window messages between the rescale and the centring below.
        Application.DoEvents()
        ' Centres Panel1_nieRes across the parent's width and vertically in the space above the
        ' bottom row; for example Panel4 at Y = 460 and a panel height of 300 give Y = 80.
        Panel1_nieRes.Location = New Point((Me.Parent.Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height) / 2)
        Button5_nieRes.Location = New Point((Panel1_nieRes.Width - Button5_nieRes.Width) / 2, Button5_nieRes.Location.Y)
        Label8_nieRes.Font = FontStandard
        Dim tekst As String = Label8_nieRes.Text
        ' Measures the label's current text in the standard font and keeps the size in
        ' szerokoscTekstu.
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
    End Sub

    ''' <summary>
    ''' Starts a session at level lewel. The level is split into tens and ones digits, and the
    ''' provisional Panel3 width is 300 + (30 + 5 × tens) × (ones + 1) + 20; level 12 gives 300 + 35
    ''' × 3 + 20 = 425. SzerokoscWysokows2 then adjusts it, and szerokosc finally replaces it with a
    ''' width based on the measured entry 2.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer)
        poziom = lewel
        ' Math.Floor of a Double quotient: level 7 gives 0 tens, so the ones part is the whole
        ' level.
        Dim panel2ilosc As Integer = Math.Floor(poziom / 10)
        Dim panel As Integer = poziom - panel2ilosc * 10
        Panel3_nieRes.Width = 300 + (30 + panel2ilosc * 5) * (panel + 1) + 20
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        ' generujIloscWierszy runs here and again inside szerokosc, so the entries measured there
        ' come from the second call.
        LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
        SzerokoscWysokows2()
        szerokosc(lewel)
    End Sub

    ''' <summary>
    ''' Regenerates the entries for the given level, measures entry 2 in FontStandard and sizes the
    ''' panels to that width. slowoL needs at least three entries for index 2 to exist.
    ''' </summary>
    Public Sub szerokosc(ByVal lewel As Integer)
        LiniaTrzySlowa_nm.generujIloscWierszy(lewel)
        Dim tekst As String = LiniaTrzySlowa_nm.slowoL(2)
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
        SzerokoscWysokows3(szerokoscTekstu.Width)
    End Sub

    ''' <summary>
    ''' Same as szerokosc without regenerating, for callers that have just called
    ''' generujIloscWierszy themselves.
    ''' </summary>
    Public Sub szerokosc2()
        Dim tekst As String = LiniaTrzySlowa_nm.slowoL(2)
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
        SzerokoscWysokows3(szerokoscTekstu.Width)
    End Sub


    ''' <summary>
    ''' Countdown: each tick moves Panel6 one pixel left, so starting from X = 0 (its reset
    ''' position) it takes 120 ticks to reach −120. That ends the session whatever the round's
    ''' progress: the answer panel is disabled, the timers stop, the floored score is shown and
    ''' recorded, and the end overlay appears.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim x As Point = Nothing
        x = Panel6.Location
        x.X -= 1
        Panel6.Location = x
        ' Using <= also ends the session if Panel6 is already left of −120.
        If x.X <= -120 Then
            Panel3_nieRes.Enabled = False
            Panel6.Location = New Point(0, 0)
            Timer1.Stop()
            ' Timer2 is stopped so zaslon cannot reopen the text box after the session has ended.
            Timer2.Stop()
            Label2.Text = (Math.Floor(LiniaTrzySlowa_nm.punkty))

            ' Only the first open form type in this chain gets the result: day forms 1 to 30 in
            ' order, then losowe_treningi, each reached through its default instance. If none is
            ' open, nothing is recorded, but the end panel is still built.
            If Application.OpenForms.OfType(Of dzien1)().Any Then
                ' A floored score of at least 1 is added to the form's sum and list and stored
                ' through na_loadzie and na_exicie; anything lower adds 0 to the list and skips
                ' both calls.
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien1.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien1.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien1.Label3.Text = dzien1.punkty_suma
                    '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    ' na_loadzie is given the date fields before na_exicie reads
                    ' data_najwiekszaZBazy, and the best score for najlepszeWyniki is looked up
                    ' before either call.
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    ' The best score is collected for a zero result as well, so najlepszeWyniki
                    ' and ListaPunktow each gain exactly one entry per finished exercise.
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien1.punkty_suma += 0
                    dzien1.Label3.Text = dzien1.punkty_suma
                    dzien1.ListaPunktow.Add(0)
                End If
                ' In both cases the host form's PictureBox2 is enabled and shows the next-exercise
                ' image.
                dzien1.PictureBox2.Enabled = True
                dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien2)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien2.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien2.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien2.Label3.Text = dzien2.punkty_suma
                    '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.ListaPunktow.Add(0)
                End If
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien3)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien3.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien3.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien3.punkty_suma += 0
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.ListaPunktow.Add(0)
                End If
                dzien3.PictureBox2.Enabled = True
                dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien4)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien4.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien4.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien4.punkty_suma += 0
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.ListaPunktow.Add(0)
                End If
                dzien4.PictureBox2.Enabled = True
                dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien5)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien5.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien5.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien5.punkty_suma += 0
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.ListaPunktow.Add(0)
                End If
                dzien5.PictureBox2.Enabled = True
                dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien6)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien6.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien6.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien6.punkty_suma += 0
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.ListaPunktow.Add(0)
                End If
                dzien6.PictureBox2.Enabled = True
                dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien7)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien7.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien7.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.ListaPunktow.Add(0)
                End If
                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien8)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien8.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien8.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien8.punkty_suma += 0
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.ListaPunktow.Add(0)
                End If
                dzien8.PictureBox2.Enabled = True
                dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien9)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien9.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien9.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.ListaPunktow.Add(0)
                End If
                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien10)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien10.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien10.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien10.punkty_suma += 0
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.ListaPunktow.Add(0)
                End If
                dzien10.PictureBox2.Enabled = True
                dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien11)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien11.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien11.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien11.Label3.Text = dzien11.punkty_suma
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien11.punkty_suma += 0
                    dzien11.Label3.Text = dzien11.punkty_suma
                    dzien11.ListaPunktow.Add(0)
                End If
                dzien11.PictureBox2.Enabled = True
                dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien12)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien12.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien12.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien12.punkty_suma += 0
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.ListaPunktow.Add(0)
                End If
                dzien12.PictureBox2.Enabled = True
                dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien13)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien13.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien13.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien13.Label3.Text = dzien13.punkty_suma
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien13.punkty_suma += 0
                    dzien13.Label3.Text = dzien13.punkty_suma
                    dzien13.ListaPunktow.Add(0)
                End If
                dzien13.PictureBox2.Enabled = True
                dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien14)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien14.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien14.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien14.Label3.Text = dzien14.punkty_suma
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien14.punkty_suma += 0
                    dzien14.Label3.Text = dzien14.punkty_suma
                    dzien14.ListaPunktow.Add(0)
                End If
                dzien14.PictureBox2.Enabled = True
                dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien15)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien15.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien15.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien15.Label3.Text = dzien15.punkty_suma
                    dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien15.punkty_suma += 0
                    dzien15.Label3.Text = dzien15.punkty_suma
                    dzien15.ListaPunktow.Add(0)
                End If
                dzien15.PictureBox2.Enabled = True
                dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien16)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien16.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien16.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien16.Label3.Text = dzien16.punkty_suma
                    dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien16.punkty_suma += 0
                    dzien16.Label3.Text = dzien16.punkty_suma
                    dzien16.ListaPunktow.Add(0)
                End If
                dzien16.PictureBox2.Enabled = True
                dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien17)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien17.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien17.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien17.Label3.Text = dzien17.punkty_suma
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien17.punkty_suma += 0
                    dzien17.Label3.Text = dzien17.punkty_suma
                    dzien17.ListaPunktow.Add(0)
                End If
                dzien17.PictureBox2.Enabled = True
                dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien18)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien18.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien18.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien18.Label3.Text = dzien18.punkty_suma
                    dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien18.punkty_suma += 0
                    dzien18.Label3.Text = dzien18.punkty_suma
                    dzien18.ListaPunktow.Add(0)
                End If
                dzien18.PictureBox2.Enabled = True
                dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien19)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien19.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien19.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien19.Label3.Text = dzien19.punkty_suma
                    dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien19.punkty_suma += 0
                    dzien19.Label3.Text = dzien19.punkty_suma
                    dzien19.ListaPunktow.Add(0)
                End If
                dzien19.PictureBox2.Enabled = True
                dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien20)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien20.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien20.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien20.Label3.Text = dzien20.punkty_suma
                    dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien20.punkty_suma += 0
                    dzien20.Label3.Text = dzien20.punkty_suma
                    dzien20.ListaPunktow.Add(0)
                End If
                dzien20.PictureBox2.Enabled = True
                dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien21)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien21.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien21.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien21.Label3.Text = dzien21.punkty_suma
                    dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien21.punkty_suma += 0
                    dzien21.Label3.Text = dzien21.punkty_suma
                    dzien21.ListaPunktow.Add(0)
                End If
                dzien21.PictureBox2.Enabled = True
                dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien22)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien22.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien22.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien22.Label3.Text = dzien22.punkty_suma
                    dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien22.punkty_suma += 0
                    dzien22.Label3.Text = dzien22.punkty_suma
                    dzien22.ListaPunktow.Add(0)
                End If
                dzien22.PictureBox2.Enabled = True
                dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien23)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien23.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien23.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien23.Label3.Text = dzien23.punkty_suma
                    dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien23.punkty_suma += 0
                    dzien23.Label3.Text = dzien23.punkty_suma
                    dzien23.ListaPunktow.Add(0)
                End If
                dzien23.PictureBox2.Enabled = True
                dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien24)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien24.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien24.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien24.Label3.Text = dzien24.punkty_suma
                    dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien24.punkty_suma += 0
                    dzien24.Label3.Text = dzien24.punkty_suma
                    dzien24.ListaPunktow.Add(0)
                End If
                dzien24.PictureBox2.Enabled = True
                dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien25)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien25.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien25.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien25.Label3.Text = dzien25.punkty_suma
                    dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien25.punkty_suma += 0
                    dzien25.Label3.Text = dzien25.punkty_suma
                    dzien25.ListaPunktow.Add(0)
                End If
                dzien25.PictureBox2.Enabled = True
                dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien26)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien26.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien26.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien26.Label3.Text = dzien26.punkty_suma
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien26.punkty_suma += 0
                    dzien26.Label3.Text = dzien26.punkty_suma
                    dzien26.ListaPunktow.Add(0)
                End If
                dzien26.PictureBox2.Enabled = True
                dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien27)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien27.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien27.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien27.Label3.Text = dzien27.punkty_suma
                    dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien27.punkty_suma += 0
                    dzien27.Label3.Text = dzien27.punkty_suma
                    dzien27.ListaPunktow.Add(0)
                End If
                dzien27.PictureBox2.Enabled = True
                dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien28)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien28.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien28.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien28.Label3.Text = dzien28.punkty_suma
                    dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien28.punkty_suma += 0
                    dzien28.Label3.Text = dzien28.punkty_suma
                    dzien28.ListaPunktow.Add(0)
                End If
                dzien28.PictureBox2.Enabled = True
                dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien29)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien29.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien29.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien29.Label3.Text = dzien29.punkty_suma
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien29.punkty_suma += 0
                    dzien29.Label3.Text = dzien29.punkty_suma
                    dzien29.ListaPunktow.Add(0)
                End If
                dzien29.PictureBox2.Enabled = True
                dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien30)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    dzien30.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien30.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    dzien30.Label3.Text = dzien30.punkty_suma
                    dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien30.punkty_suma += 0
                    dzien30.Label3.Text = dzien30.punkty_suma
                    dzien30.ListaPunktow.Add(0)
                End If
                dzien30.PictureBox2.Enabled = True
                dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of losowe_treningi)().Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then
                    losowe_treningi.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    losowe_treningi.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz")) '----- Sprawdzenie swojego rekordu za pomocą zmiennej "najlepszeWyniki" typu string i przypisanie najwyższego wyniku
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)
                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            ' Built after the host form has been updated, using the same floored score.
            createEndPanel()
        End If
    End Sub

    ''' <summary>
    ''' Covers the control with a semi-transparent black overlay (alpha 100) holding the 276 × 382
    ''' result panel in its centre. Panel1_nieRes is disabled first, so the drill beneath cannot be
    ''' used.
    ''' </summary>
    Private Sub createEndPanel()

        Panel1_nieRes.Enabled = False

        Dim panel_tlo As New Panel
        With panel_tlo
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(panel_tlo)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Computed after the overlay has been added with Dock Fill; an 1100 × 680 overlay puts
            ' the panel at (412, 149).
            .Location = New Point((panel_tlo.Width - 276) / 2, (panel_tlo.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel_tlo.Controls.Add(panel_odpowiedzi2)

        ' dodawnie dynamiczych etykiet z podstawowymi informacjami o zadaniu
        DzienneCwiczenia_class.DodajTresc(Math.Floor(LiniaTrzySlowa_nm.punkty), panel_odpowiedzi2, "PPW_ZdaniaRoz")

        ' Controls.Add places the overlay at the back of the z-order, so BringToFront is needed
        ' for it to cover the drill.
        panel_tlo.BringToFront()

    End Sub

    ''' <summary>
    ''' Cue before each entry: steps alternate Label8_nieRes and Label5_nieRes between black/red and
    ''' red/green. Starting from a count of 0, ticks 1 to 7 blink and tick 8 stops the timer,
    ''' restores black and red and calls generujLiczby.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If timer_migaka_kropki >= 7 Then
            Timer3.Stop()
            Label8_nieRes.ForeColor = Color.Black
            Label5_nieRes.ForeColor = Color.Red
            generujLiczby()
        Else
            If migawka = True Then
                Label8_nieRes.ForeColor = Color.Black
                Label5_nieRes.ForeColor = Color.Red
                migawka = False
            Else
                Label5_nieRes.ForeColor = Color.Green
                Label8_nieRes.ForeColor = Color.Red
                migawka = True
            End If
            timer_migaka_kropki += 1
        End If
    End Sub

    ''' <summary>
    ''' Shows the next entry and starts Timer2, which hides it after three ticks. licznik2 keeps the
    ''' on-screen index for checker while licznik moves on. When licznik reaches Count it wraps to 0
    ''' and marks the round complete, so with three entries indices 0, 1 and 2 are shown and the
    ''' flag is set while entry 2 is visible.
    ''' </summary>
    Private Sub generujLiczby()

        ' The panel width follows entry 2 every time, not the entry being shown.
        Dim tekst As String = LiniaTrzySlowa_nm.slowoL(2)
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
        SzerokoscWysokows3(szerokoscTekstu.Width)

        Label8_nieRes.Text = LiniaTrzySlowa_nm.slowoL(licznik).ToString

        licznik2 = licznik
        licznik += 1
        If licznik = LiniaTrzySlowa_nm.slowoL.Count Then
            pytanieczyzwiekszycPoziom = True
            licznik = 0
        End If
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Sizes Panels 1 and 3 from W = 300 + (30 + 5 × tens) × (ones + 1) + 40 + 2 ×
    ''' zmiennawielkoscitekstu. Wider than the control: the panels are clamped to Width − 10 and
    ''' Width − 50. Under 711: only Panel3 changes, to W − 20. Otherwise Panel1 gets W and Panel3
    ''' gets W − 20. Level 5 with a delta of 1 gives W = 300 + 30 × 6 + 40 + 2 = 522, so Panel3
    ''' becomes 502.
    ''' </summary>
    Private Sub SzerokoscWysokows()
        Dim szerokosc1 As Integer = Me.Width
        Dim panel2ilosc As Integer = Math.Floor(poziom / 10)
        Dim panel As Integer = poziom - panel2ilosc * 10
        If (300 + (30 + panel2ilosc * 5) * (panel + 1) + 40 + zmiennawielkoscitekstu * 2) > szerokosc1 Then
            Panel1_nieRes.Width = szerokosc1 - 10
            Panel3_nieRes.Width = szerokosc1 - 50
        ElseIf (300 + (30 + panel2ilosc * 5) * (panel + 1) + 40 + zmiennawielkoscitekstu * 2) < 711 Then
            Panel3_nieRes.Width = 300 + (30 + panel2ilosc * 5) * (panel + 1) + 20 + zmiennawielkoscitekstu * 2
        Else
            Panel1_nieRes.Width = 300 + (30 + panel2ilosc * 5) * (panel + 1) + 40 + zmiennawielkoscitekstu * 2
            Panel3_nieRes.Width = 300 + (30 + panel2ilosc * 5) * (panel + 1) + 20 + zmiennawielkoscitekstu * 2
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        End If
        ' Whatever the branch, both panels are re-centred: Panel1 in the control and Panel3 inside
        ' Panel1.
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
    End Sub

    ''' <summary>
    ''' Keeps each entry visible for three ticks, then hides it and clears the counter for the next
    ''' entry.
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
    ''' Turns the entry's text white and opens the text box and Button3 for an answer; Label8_nieRes
    ''' keeps its text, and only its colour changes.
    ''' </summary>
    Private Sub zaslon()
        TextBox1_nieRes.Enabled = True
        Label8_nieRes.ForeColor = Color.White
        TextBox1_nieRes.Select()
        Button3_nieRes.Enabled = True
        TextBox1_nieRes.Focus()
    End Sub

    ''' <summary>
    ''' Checks the typed answer against the entry at licznik2. A Tomato back colour on the text box
    ''' after checker counts as a miss. Mid-round, Timer4 moves on to the next entry. At the end of
    ''' a round, the level is added to punkty; with three or more misses Timer5 lowers the level,
    ''' otherwise Button2 (harder) and Button4 (repeat) are enabled. TextBox1_KeyDown runs the same
    ''' logic for Enter.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3_nieRes.Click
        LiniaTrzySlowa_nm.checker(TextBox1_nieRes, poziom, licznik2)
        ' Input stays closed until zaslon reopens it, so each entry takes one answer.
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Label2.Text = (Math.Floor(LiniaTrzySlowa_nm.punkty)).ToString
        Label8_nieRes.ForeColor = Color.Black
        If TextBox1_nieRes.BackColor = Color.Tomato Then
            niepoprawne += 1
        End If
        ' Because niepoprawne is reset only at the end of a round, three misses anywhere in the
        ' round count.
        If niepoprawne >= 3 Then
            If pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.Tomato
                ' The level is added to the score even for a failed round; level 4 adds 4 points.
                LiniaTrzySlowa_nm.punkty += poziom
                licznik = 0
                licznik2 = 0
                Timer5.Start()
            Else
                Timer4.Start()
            End If
        Else
            ' Fewer than three misses: the panel turns green and the player chooses the next
            ' round, so no timer is started here.
            If pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.YellowGreen
                LiniaTrzySlowa_nm.punkty += poziom
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True
                licznik = 0
                licznik2 = 0
            Else
                Timer4.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot pause between showing the red round result and lowering the level.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszPoziom()
    End Sub

    ''' <summary>
    ''' Lowers the level by one but not below 1, regenerates the entries and restarts the cue.
    ''' Timer1 was never stopped, so Start leaves it running and the countdown continues from
    ''' Panel6's current position.
    ''' </summary>
    Private Sub zmniejszPoziom()
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If poziom - 1 <> 0 Then
            poziom -= 1
            ' Resets text that Button2_Click changes at the top level.
            Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        End If
        Label3.Text = poziom.ToString
        ' The new entries must exist before szerokosc2 measures entry 2.
        LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
        szerokosc2()
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        ' The index, flag, blink count and phase are all reset, so the new round starts with entry
        ' 0 after a full cue.
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label8_nieRes.ForeColor = Color.Black
        Label8_nieRes.Text = "-"
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Raises the level by one, up to 15; at 15 the level stays the same and the button text
    ''' reports the maximum. The rest matches zmniejszPoziom: new entries, panel width from entry 2,
    ''' cleared round state and a restarted cue.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If poziom < 15 Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If
        Label3.Text = poziom.ToString
        ' Regenerated before szerokosc2, which measures entry 2 of the new list.
        LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
        szerokosc2()
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label8_nieRes.ForeColor = Color.Black
        Label8_nieRes.Text = "-"
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub


    ''' <summary>
    ''' Repeats a round at the same level with freshly generated entries, using the same reset and
    ''' restart as Button2_Click, and also hides and reshows Panel3_nieRes.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
        szerokosc2()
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
        Label8_nieRes.ForeColor = Color.Black
        Label8_nieRes.Text = "-"
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' One-shot pause after a mid-round answer: clears the box and resets the blink count, so
    ''' Timer3 runs a full cue that ends in generujLiczby showing the next entry.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""
        timer_migaka_kropki = 0
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Enter in the text box does the same as Button3_Click.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        If e.KeyCode = Keys.Enter Then
            LiniaTrzySlowa_nm.checker(TextBox1_nieRes, poziom, licznik2)
            TextBox1_nieRes.Enabled = False
            Button3_nieRes.Enabled = False
            Label2.Text = (Math.Floor(LiniaTrzySlowa_nm.punkty)).ToString
            Label8_nieRes.ForeColor = Color.Black
            If TextBox1_nieRes.BackColor = Color.Tomato Then
                niepoprawne += 1
            End If
            If niepoprawne >= 3 Then
                If pytanieczyzwiekszycPoziom = True Then
                    niepoprawne = 0
                    Panel2_nieRes.BackColor = Color.Tomato
                    LiniaTrzySlowa_nm.punkty += poziom
                    licznik = 0
                    licznik2 = 0
                    Timer5.Start()
                Else
                    Timer4.Start()
                End If
            Else
                If pytanieczyzwiekszycPoziom = True Then
                    niepoprawne = 0
                    Panel2_nieRes.BackColor = Color.YellowGreen
                    LiniaTrzySlowa_nm.punkty += poziom
                    Button4_nieRes.Enabled = True
                    Button2_nieRes.Enabled = True
                    licznik = 0
                    licznik2 = 0
                Else
                    Timer4.Start()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a font for the entries, capped at size 30 with the chosen family and
    ''' style. The text of Label8_nieRes is measured under the old font, then "BBB" under the new
    ''' one, and the difference becomes zmiennawielkoscitekstu. Widths of 20 and 60 give a delta of
    ''' 40, adding 80 to the level-based widths. szerokosc then regenerates the entries and resizes
    ''' the panels with the new font.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1_nieRes.Click
        Dim tekst As String = Label8_nieRes.Text
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
        ' On Cancel, FontStandard stays the same, but the delta and resize below still run.
        If FontDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' Any size of 30 or more is replaced by a new font of exactly 30.
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                Label3.Font = FontDialog1.Font
                FontStandard = FontDialog1.Font
            Else
                Label3.Font = FontDialog1.Font
                FontStandard = FontDialog1.Font
            End If
        End If
        Dim tekst2 As String = "BBB"
        Dim szerokoscTekstu2 As Size
        szerokoscTekstu2 = TextRenderer.MeasureText(tekst2, FontStandard)
        zmiennawielkoscitekstu = szerokoscTekstu2.Width - szerokoscTekstu.Width
        szerokosc(poziom)
        Label8_nieRes.Font = FontStandard
    End Sub

    ''' <summary>
    ''' Like SzerokoscWysokows, except below 711, where Panel3's current width grows by twice the
    ''' font delta instead of being set; a 425-pixel Panel3 with a delta of 1 becomes 427, and each
    ''' further call adds again.
    ''' </summary>
    Private Sub SzerokoscWysokows2()
        Dim szerokosc1 As Integer = Me.Width
        Dim panel2ilosc As Integer = Math.Floor(poziom / 10)
        Dim panel As Integer = poziom - panel2ilosc * 10
        If (300 + (30 + panel2ilosc * 5) * (panel + 1) + 40 + zmiennawielkoscitekstu * 2) > szerokosc1 Then
            Panel1_nieRes.Width = szerokosc1 - 10
            Panel3_nieRes.Width = szerokosc1 - 50
        ElseIf (300 + (30 + panel2ilosc * 5) * (panel + 1) + 40 + zmiennawielkoscitekstu * 2) < 711 Then
            Panel3_nieRes.Width = Panel3_nieRes.Width + zmiennawielkoscitekstu * 2
        Else
            Panel1_nieRes.Width = 300 + (30 + panel2ilosc * 5) * (panel + 1) + 40 + zmiennawielkoscitekstu * 2
            Panel3_nieRes.Width = 300 + (30 + panel2ilosc * 5) * (panel + 1) + 20 + zmiennawielkoscitekstu * 2
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        End If
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
    End Sub

    ''' <summary>
    ''' Starts the session: resets the score to 0, clears round state, locks the font button and
    ''' starts both the countdown (Timer1) and the first cue (Timer3). Panel6's position is not
    ''' reset here.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5_nieRes.Click
        Timer1.Stop()
        Button5_nieRes.Visible = False
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        trzyWielkosci = 0
        Button1_nieRes.Enabled = False
        ' The score is zeroed before the first entry, so the end tally counts this session only.
        LiniaTrzySlowa_nm.punkty = 0

        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label8_nieRes.ForeColor = Color.Black
        Label8_nieRes.Text = "-"
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Sizes the panels from a measured text width szer: Panel3 becomes szer + 50 and Panel1 szer +
    ''' 70. Panel1 keeps its width while szer + 50 is under 711, and both are clamped to the control
    ''' width minus 50 and minus 10 when szer + 50 exceeds it. On an 1100-wide control, szer 700
    ''' gives Panel1 770 at X 165 and Panel3 750 at X 10 inside it.
    ''' </summary>
    Private Sub SzerokoscWysokows3(ByVal szer As Integer)
        Dim szerokosc1 As Integer = Me.Width
        Dim panel2ilosc As Integer = Math.Floor(poziom / 10)
        Dim panel As Integer = poziom - panel2ilosc * 10
        ' A narrow control wins over the text: the panels are clamped to the control width even if
        ' the entry no longer fits.
        If (szer + 50) > szerokosc1 Then
            Panel1_nieRes.Width = szerokosc1 - 10
            Panel3_nieRes.Width = szerokosc1 - 50
        ElseIf (szer + 50) < 711 Then
            Panel3_nieRes.Width = (szer + 50)
        Else
            Panel1_nieRes.Width = (szer + 70)
            Panel3_nieRes.Width = (szer + 50)
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        End If
        ' The division gives a Double that is converted to Integer for Point with halves rounded
        ' to even, so (1100 − 771) / 2 = 164.5 becomes 164.
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
    End Sub

    ''' <summary>
    ''' Marks Enter as handled in KeyPress, so the text box does not treat it as a typed character
    ''' after KeyDown has already checked the answer.
    ''' </summary>
    Private Sub TextBox1_nieRes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
        End If
    End Sub

End Class
