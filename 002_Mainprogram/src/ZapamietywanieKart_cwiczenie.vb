''' <summary>
''' A user control that stretches itself over its parent's client area, shrinks its child controls
''' for screens smaller than 1100x680, and then centres Panel5, Panel6 and Panel16 during Load. Most
''' of the exercise logic lives in zapamietywanie_kart_Class: Load calls generujKarty, Start resets
''' the animation counters and calls przygotujKarty for a level, and Button1 shows Panel16 and calls
''' zaczynamy. Timer1 slides the panels in listaPaneli into evenly spaced slots, and ProcessCmdKey
''' routes arrow keys and digit keys to that class. createEndPanel dims the control with an overlay,
''' shows the result panel and adds the score to the first open host form it finds among a fixed
''' list of form types.
''' </summary>
Public Class ZapamietywanieKart_cwiczenie
    ''' <summary>
    ''' Holds the parent whose Resize event is currently hooked, so that ParentChanged can unhook it
    ''' after the control moves; without it the old container would keep resizing this control.
    ''' </summary>
    Dim _lastParent As Control

    ''' <summary>
    ''' Handles this control's own Resize and, through the AddHandler in ParentChanged, the parent's
    ''' Resize, so a size change on either side snaps the control back to the parent's client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '// make sure we resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Does nothing while the control is detached (Parent is Nothing), so a resize before the
    ''' control is added is harmless.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            '// for our control on the main form we may not want to start at the far
            '// left edge. If this is the case, simply replace this Me.Left = line
            '// with the position you want
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' The old handler must be removed before _lastParent is overwritten, otherwise the reference
    ''' to it is lost and the handler can never be detached.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        '// if we were previously added to some other container, we need to make
        '// sure we detach our auto resizer
        If _lastParent IsNot Nothing Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize

        '// if we are now added to a form, container etc., then we need to monitor
        '// it's size so we can resize accordingly
        _lastParent = Me.Parent
        ' When the control is removed, _lastParent becomes Nothing, so the next ParentChanged has
        ' nothing to unhook.
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize

            '// perform an initial resize
            resizeToParentWidth()
        End If

    End Sub
    ''' <summary>
    ''' Shared by Load, Start, Timer1, ProcessCmdKey and Button1; its listaPaneli and
    ''' kartyPoPrzetasowaniu lists drive the slide animation.
    ''' </summary>
    Dim zapamietywanie_kart_Class As New zapamietywanie_kart_Class
    ''' <summary>
    ''' Passed to both na_loadzie and na_exicie in createEndPanel; na_loadzie is called before
    ''' na_exicie.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    Dim najwiecejPunktow As Integer = 0
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Passed only to na_loadzie in createEndPanel.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)

    ''' <summary>
    ''' Scale factor from 0 to 1 set once in Load. It spaces the animation slots in Timer1, sets
    ''' Panel16's width, and is passed to zaczynamy so the layout there uses the same scale.
    ''' </summary>
    Dim proc As Double = 1
    ''' <summary>
    ''' Passed to na_loadzie together with the date fields.
    ''' </summary>
    Dim poziommax As Integer = 0
    Dim lewel As Integer
    ''' <summary>
    ''' Used only in Load, and only when the control is smaller than the 1100x680 design size.
    ''' </summary>
    Dim Resizer As New Resizer
    Private Sub ZapamietywanieKart_cwiczenie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The layout was designed for 1100x680. If both sides are smaller, proc is the smaller of
        ' the two ratios. For example, 880x646 gives 0.8 and 0.95, so 0.8 is used. If only one
        ' side is smaller, that side's ratio is used. The control is never scaled up, so proc
        ' stays 1 when both sides fit.
        If Me.Width < 1100 Or Me.Height < 680 Then
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then proc = Me.Width / 1100 Else proc = Me.Height / 680
            Else
                If Me.Width < 1100 Then proc = Me.Width / 1100 Else proc = Me.Height / 680
            End If
            ' FindAllControls runs before ResizeAllControlsproc, and the same proc is used for
            ' both axes so the child controls keep their proportions.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, proc, proc, False)
        End If
        ' Lets pending layout and paint messages run so the sizes read below already reflect the
        ' scaling.
        Application.DoEvents()
        ' On short layouts Panel5 is pinned 3 px from the top; otherwise it keeps its designer Y
        ' and is only centred horizontally. (Me.Width - Panel5.Width) / 2 is a Double that VB
        ' rounds when it builds the Point.
        If Me.Height < 672 Then
            Panel5.Location = New Point(((Me.Width - Panel5.Width) / 2), 3)
            ' Ten slots of 99*proc plus a 40*proc margin, the same spacing Timer1 uses. For
            ' example, proc 0.8 gives 10*79.2 + 32 = 824 px.
            Panel16.Width = 10 * ((99 * proc)) + (40 * proc)
            Panel16.Location = New Point(((Me.Width - Panel16.Width) / 2), Panel16.Location.Y)
            ' Panel6 sits 5 px below Panel5. For example, Panel5 at Y 3 and 200 px tall puts
            ' Panel6 at 208.
            Panel6.Location = New Point(((Me.Width - Panel6.Width) / 2), (Panel5.Location.Y + Panel5.Height + 5))
        Else
            Panel5.Location = New Point(((Me.Width - Panel5.Width) / 2), Panel5.Location.Y)
            Panel16.Width = 10 * ((99 * proc)) + (40 * proc)
            Panel16.Location = New Point(((Me.Width - Panel16.Width) / 2), Panel16.Location.Y)
            Panel6.Location = New Point(((Me.Width - Panel6.Width) / 2), (Panel5.Location.Y + Panel5.Height + 5))
        End If
        ' If Panel5, Panel6 and Panel16 stacked with their gaps would overflow the height, Panel16
        ' is moved to 5 px under Panel6's bottom edge, because Panel6.Y is Panel5.Y +
        ' Panel5.Height + 5.
        If Me.Height < (Panel5.Location.Y + Panel5.Height + 5 + Panel6.Height + 6 + Panel16.Height) Then
            Panel16.Location = New Point(((Me.Width - Panel16.Width) / 2), (Panel5.Location.Y + Panel5.Height + 10 + Panel6.Height))
        End If
        Application.DoEvents()
        ' Receives the same Panel1, Panel3 and Panel4 that Start later passes to przygotujKarty.
        zapamietywanie_kart_Class.generujKarty(Panel1, Panel3, Panel4)
        ' Fills the four public name lists once per load.
        aktualizujNazwyKard()
        ' Panel5 and Panel6 are made visible only after layout and generation, so they appear at
        ' their final positions.
        Panel5.Visible = True
        Panel5.Visible = True
        Panel6.Visible = True

    End Sub

    Private _lewel As Integer
    ''' <summary>
    ''' zaruj must run first so that a new round's animation starts with the first panel and slot 0.
    ''' _lewel is kept for na_exicie in createEndPanel.
    ''' </summary>
    Public Sub Start(ByVal lwl As Integer)
        zaruj()
        _lewel = lwl

        ' Label4 stays hidden until Button1 is clicked.
        Label4.Visible = False
        zapamietywanie_kart_Class.przygotujKarty(lwl, Panel1, Panel3, Panel4, Button1, Label3)
        Label3.Text = ""
        Panel5.Enabled = True

        Label2.Text = "0"
        ' Panel16 is emptied and hidden, which also blocks its digit-key input in ProcessCmdKey
        ' until Button1 shows it again.
        Panel16.Controls.Clear()
        Panel16.Visible = False

        Panel1.Enabled = True
        Panel4.Enabled = True

        ' Taking focus lets ProcessCmdKey see the arrow and digit keys.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' A single result panel reused across calls; each call puts it inside that call's new overlay.
    ''' </summary>
    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label222 As New Label
    Private _label333 As New Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Disables the playing panels, then adds a full-size overlay (black at alpha 100) that blocks
    ''' clicks on everything beneath it.
    ''' </summary>
    Public Sub createEndPanel(ByVal punkty As Integer)

        Panel3.Enabled = False
        Panel5.Enabled = False
        Panel6.Enabled = False
        Dim newpan1 As New Panel
        With newpan1
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(newpan1)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Centres the 276x382 result panel in the overlay, which is read after the Add so that
            ' docking has sized it. For example, a 1100x680 overlay puts it at (412, 149).
            .Location = New Point((newpan1.Width - 276) / 2, (newpan1.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        newpan1.Controls.Add(panel_odpowiedzi2)

        ' DodajTresc receives the score, the result panel and the exercise key string that is also
        ' used for all the Wykresy_postepu_Class calls below.
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "Techniki_pamieciowe_cwiczenie8")

        ' Puts the overlay above the card panels and Panel16, which were added earlier.
        newpan1.BringToFront()

        ' Form types are checked in a fixed order and only the first open one gets the result. The
        ' updates go through VB's default instance of that form type.
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            ' A positive score is added to the running sum, ListaPunktow and Label3.
            ' MaksymalnaIloscPkt is read before na_loadzie and na_exicie are called with this
            ' score and _lewel.
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            ' The host's next-step picture is enabled after every result, whatever the score.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            If punkty > 0 Then
                dzien17.punkty_suma += punkty
                dzien17.ListaPunktow.Add(punkty)
                dzien17.Label3.Text = dzien17.punkty_suma
                dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien17.punkty_suma += 0
                dzien17.Label3.Text = dzien17.punkty_suma
                dzien17.ListaPunktow.Add(0)
            End If
            dzien17.PictureBox2.Enabled = True
            dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            If punkty > 0 Then
                dzien19.punkty_suma += punkty
                dzien19.ListaPunktow.Add(punkty)
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien19.punkty_suma += 0
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.ListaPunktow.Add(0)
            End If
            dzien19.PictureBox2.Enabled = True
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
            If punkty > 0 Then
                dzien21.punkty_suma += punkty
                dzien21.ListaPunktow.Add(punkty)
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien21.punkty_suma += 0
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.ListaPunktow.Add(0)
            End If
            dzien21.PictureBox2.Enabled = True
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            If punkty > 0 Then
                dzien23.punkty_suma += punkty
                dzien23.ListaPunktow.Add(punkty)
                dzien23.Label3.Text = dzien23.punkty_suma
                dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien23.punkty_suma += 0
                dzien23.Label3.Text = dzien23.punkty_suma
                dzien23.ListaPunktow.Add(0)
            End If
            dzien23.PictureBox2.Enabled = True
            dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            If punkty > 0 Then
                dzien25.punkty_suma += punkty
                dzien25.ListaPunktow.Add(punkty)
                dzien25.Label3.Text = dzien25.punkty_suma
                dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien25.punkty_suma += 0
                dzien25.Label3.Text = dzien25.punkty_suma
                dzien25.ListaPunktow.Add(0)
            End If
            dzien25.PictureBox2.Enabled = True
            dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
            If punkty > 0 Then
                dzien27.punkty_suma += punkty
                dzien27.ListaPunktow.Add(punkty)
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien27.punkty_suma += 0
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.ListaPunktow.Add(0)
            End If
            dzien27.PictureBox2.Enabled = True
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            If punkty > 0 Then
                dzien29.punkty_suma += punkty
                dzien29.ListaPunktow.Add(punkty)
                dzien29.Label3.Text = dzien29.punkty_suma
                dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie8", _lewel)
            Else
                dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie8"))

                dzien29.punkty_suma += 0
                dzien29.Label3.Text = dzien29.punkty_suma
                dzien29.ListaPunktow.Add(0)
            End If
            dzien29.PictureBox2.Enabled = True
            dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Per-tick step in pixels; it grows by 10 each tick, so a panel moves 10, 20, 30 px and covers
    ''' 10, 30, 60, 100 px in total.
    ''' </summary>
    Dim poruszanie As Integer = 0
    ''' <summary>
    ''' Index into listaPaneli of the panel now moving.
    ''' </summary>
    Dim karta As Integer = 0
    ''' <summary>
    ''' Target slot index. It is reset and incremented together with karta, so the two always hold
    ''' the same value.
    ''' </summary>
    Dim mnoznik As Integer = 0
    ''' <summary>
    ''' Panel16 is disabled on every tick, which makes ProcessCmdKey ignore digit keys until the
    ''' last panel has been placed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Panel16.Enabled = False
        poruszanie += 10

        ' With fewer than 10 shuffled cards, the animation stops when karta reaches Count.
        ' With 10 or more cards, it stops after ten cards have been placed, so only the first ten
        ' are moved.
        If Not (zapamietywanie_kart_Class.kartyPoPrzetasowaniu.Count > 9) Then
            ' The target X is 20*proc + 99*proc*slot. For example, proc 1 and slot 2 give 218. A
            ' panel that reaches or passes its target is snapped exactly onto it.
            If zapamietywanie_kart_Class.listaPaneli(karta).Location.X >= (((99 * proc) * mnoznik) + (20 * proc)) Then
                zapamietywanie_kart_Class.listaPaneli(karta).Location =
                    New Point(((99 * proc) * mnoznik) + (20 * proc), zapamietywanie_kart_Class.listaPaneli(karta).Location.Y)
                ' Moves on to the next panel. Resetting the step makes that panel start slowly at
                ' 10 px again.
                karta += 1
                poruszanie = 0
                mnoznik += 1
                If karta = zapamietywanie_kart_Class.kartyPoPrzetasowaniu.Count Then
                    Timer1.Stop()
                    Panel16.Enabled = True
                End If
            Else
                ' The panel is still short of its target, so it moves right by the current step.
                ' It can overshoot, and the next tick snaps it back.
                zapamietywanie_kart_Class.listaPaneli(karta).Location =
                New Point(zapamietywanie_kart_Class.listaPaneli(karta).Location.X + poruszanie,
                          zapamietywanie_kart_Class.listaPaneli(karta).Location.Y)
            End If
        Else
            If zapamietywanie_kart_Class.listaPaneli(karta).Location.X >= (((99 * proc) * mnoznik) + (20 * proc)) Then
                zapamietywanie_kart_Class.listaPaneli(karta).Location =
                    New Point(((99 * proc) * mnoznik) + (20 * proc), zapamietywanie_kart_Class.listaPaneli(karta).Location.Y)
                karta += 1
                poruszanie = 0
                mnoznik += 1
                ' Ten matches the number of slots that Panel16's width is sized for in Load.
                If karta = 10 Then
                    Timer1.Stop()
                    Panel16.Enabled = True
                End If
            Else
                zapamietywanie_kart_Class.listaPaneli(karta).Location =
                New Point(zapamietywanie_kart_Class.listaPaneli(karta).Location.X + poruszanie,
                          zapamietywanie_kart_Class.listaPaneli(karta).Location.Y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets only the animation counters; Timer1 is not started or stopped here.
    ''' </summary>
    Public Sub zaruj()
        poruszanie = 0
        karta = 0
        mnoznik = 0
    End Sub

    Private Szybkosc_czytania_class As New Szybkosc_czytania_class

    ''' <summary>
    ''' Public so other code can read the names filled in by aktualizujNazwyKard.
    ''' </summary>
    Public Karty_Serca_Nazwy As New List(Of String)
    Public Karty_Wino_Nazwy As New List(Of String)
    Public Karty_zyro_Nazwy As New List(Of String)
    Public Karty_dzwonki_Nazwy As New List(Of String)

    Public Sub aktualizujNazwyKard()
        ' The argument order is hearts, wine, dzwonki, then zyro, which differs from the order the
        ' fields are declared in.
        Szybkosc_czytania_class.aktualizacjaKart(Karty_Serca_Nazwy, Karty_Wino_Nazwy, Karty_dzwonki_Nazwy, Karty_zyro_Nazwy)
    End Sub

    ''' <summary>
    ''' Runs before the focused child control sees the key. Handled keys return True so the child
    ''' never gets them, and OnKeyDown is raised by hand so that KeyDown handlers still fire.
    ''' keyData includes modifiers, so Shift+Right or Ctrl+digit falls through to the final branch.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
    ByVal keyData As Keys) As Boolean

        ' Right calls leftClick only while Panel4 is enabled, and Left calls rightClick only while
        ' Panel1 is enabled; Start enables both.
        If keyData = Keys.Right Or keyData = Keys.Left Then
            Select Case keyData
                Case Keys.Right
                    If Panel4.Enabled Then zapamietywanie_kart_Class.leftClick()
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.Left
                    If Panel1.Enabled Then zapamietywanie_kart_Class.rightClick()
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
            End Select
        ElseIf keyData = Keys.NumPad0 Or keyData = Keys.NumPad1 Or keyData = Keys.NumPad2 Or keyData = Keys.NumPad3 Or keyData = Keys.NumPad4 Or _
               keyData = Keys.NumPad5 Or keyData = Keys.NumPad6 Or keyData = Keys.NumPad7 Or keyData = Keys.NumPad8 Or keyData = Keys.NumPad9 Then
            Select Case keyData
                Case Keys.NumPad9
                    ' Both checks must pass: Panel16 is hidden until Button1 is clicked and
                    ' disabled while Timer1 is moving panels.
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan9", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad8
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan8", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad7
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan7", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad5
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan5", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad6
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan6", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad4
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan4", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad2
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan2", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad3
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan3", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad1
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan1", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad0
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan0", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
            End Select

        ElseIf keyData = Keys.D0 Or keyData = Keys.D1 Or keyData = Keys.D2 Or keyData = Keys.D3 Or keyData = Keys.D4 Or _
               keyData = Keys.D5 Or keyData = Keys.D6 Or keyData = Keys.D7 Or keyData = Keys.D8 Or keyData = Keys.D9 Then
            Select Case keyData
                Case Keys.D1
                    ' Top-row digits follow their order on the keyboard, not their face value: D1
                    ' selects pan0, D2 selects pan1 and so on up to D9, which selects pan8, and D0
                    ' selects pan9. Numpad keys map by face value.
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan0", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D2
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan1", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D3
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan2", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D4
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan3", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D5
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan4", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D6
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan5", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D7
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan6", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D8
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan7", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D9
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan8", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
                Case Keys.D0
                    If Panel16.Visible Then If Panel16.Enabled Then zapamietywanie_kart_Class.pan_ButClick("pan9", Panel16)
                    Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
                    Return True
            End Select
        Else
            ' Keys not handled above still raise KeyDown and then get normal processing from the
            ' base class.
            Me.OnKeyDown(New System.Windows.Forms.KeyEventArgs(keyData))
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Panel16 is made visible before zaczynamy runs, and proc is passed so that the class can lay
    ''' out its content at the same scale as Load. Label4 stays visible until the next Start.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel16.Visible = True
        zapamietywanie_kart_Class.zaczynamy(Panel16, Label2, proc)
        Label4.Visible = True
    End Sub


End Class
