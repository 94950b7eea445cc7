''' <summary>
''' Runs a timed exercise inside whatever parent hosts it, and keeps itself sized to that parent's
''' client area. Start resets the clock and shows a start panel. Button2 then builds the first page
''' through the PzT_wyszukiwanieprzedrostkow_Class instance and starts counting Timer1 ticks as
''' seconds. Each later restart call either builds a new page at a possibly higher level or, on its
''' fifth call, ends the run. The run also ends when the clock reaches five minutes, and then the
''' remaining matching labels are highlighted. Ending computes a level-weighted score from points
''' and elapsed seconds, shows it on a dimmed overlay and adds it to the first open host form found.
''' </summary>
Public Class dzien3_szukanieprzedrostkow_forma

    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be detached from
    ''' it when the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control

    ''' <summary>
    ''' Handles this control's own Resize and, through AddHandler in the ParentChanged handler, the
    ''' parent's Resize, so either change refits the control to the parent.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles Me.Resize

        resizeToParentWidth()

    End Sub
    ''' <summary>
    ''' Does nothing while unparented; otherwise pins the left edge at 0 and copies the parent's
    ''' client width and height, leaving the top unchanged.
    ''' </summary>
    Private Sub resizeToParentWidth()

        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If

    End Sub
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles Me.ParentChanged

        ' Detach from the previous parent first, so a parent the control has left no longer
        ' resizes it and handlers don't pile up on repeated reparenting.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fit immediately, since the new parent raises Resize only when its own size changes.
            resizeToParentWidth()
        End If

    End Sub

    ''' <summary>
    ''' Holds page generation, the score (punkty), the searched text (przed) and the exercise font;
    ''' every page build goes through this one instance.
    ''' </summary>
    Private PzT_wyszukiwanieprzedrostkow_Class As New PzT_wyszukiwanieprzedrostkow_Class
    ''' <summary>
    ''' Current level: set by Start, raised by restart up to maksymalnyPoziom, and multiplied into
    ''' the final score.
    ''' </summary>
    Dim lewel As Integer
    ''' <summary>
    ''' Prepares a new run without starting it: the timer and the first page start only in
    ''' Button2_Click, once the user dismisses Panel1.
    ''' </summary>
    Public Sub Start(ByVal _lewel As Integer)
        Timer1.Stop()
        ' Tears down a previous run's overlay. panel_odpowiedzi2 is one field reused across runs,
        ' so it is detached first; otherwise disposing the overlay would dispose it too as a
        ' child.
        If pnlKoniec IsNot Nothing Then
            pnlKoniec.Controls.Remove(panel_odpowiedzi2)
            Me.Controls.Remove(pnlKoniec)
            pnlKoniec.Dispose()
            pnlKoniec = Nothing
        End If
        licznik = 0
        licznikMin = 0
        ' Re-enable the panels that the ending disables.
        Panel3_nieRes.Enabled = True
        Panel7_nieRes.Enabled = True
        Label1.Text = "0"
        ' The round counter starts at 1, so restart builds four new pages (1 to 4 becoming 2 to 5)
        ' and ends the run on its fifth call.
        trzyproby = 1
        Label7.Text = "00"
        Label8.Text = "00"

        lewel = _lewel

        Label2.Text = lewel.ToString


        ' Centers the start panel on this control's current size; the division yields a Double
        ' that VB converts to Integer for the Point.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Me.Height - Panel1.Height) / 2)
        Panel1.Visible = True
    End Sub
    ''' <summary>
    ''' Rounds played in the current run; compared with 5 in restart.
    ''' </summary>
    Dim trzyproby As Integer = 0
    ''' <summary>
    ''' Seconds within the current minute (0 to 59) and whole minutes, advanced by Timer1_Tick and
    ''' shown as two-digit text in Label8 and Label7.
    ''' </summary>
    Dim licznik As Integer = 0
    Dim licznikMin As Integer = 0
    ''' <summary>
    ''' Highest level restart may reach; computed in Load from how many 65 x 23 cells fit in
    ''' Panel7_nieRes.
    ''' </summary>
    Dim maksymalnyPoziom As Integer
    ''' <summary>
    ''' These three are passed with the exercise key to Wykresy_postepu_Class.na_loadzie when a run
    ''' ends with a positive score; data_najwiekszaZBazy also goes to na_exicie.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As DateTime

    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' Each tick adds one second. At 60 the seconds wrap to 0 and the minute count rises, so the
    ''' display goes from 00:59 to 01:00.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        licznik += 1
        If licznik = 60 Then
            Label8.Text = "00"
            licznikMin += 1
            licznik = 0
            If licznikMin < 10 Then
                Label7.Text = "0" + licznikMin.ToString
            Else
                Label7.Text = licznikMin.ToString
            End If
            ' Five minutes is the time limit. The seconds were just reset, so elapsed time here is
            ' exactly 300: for example, 30 points at level 4 give floor(30 * 4 / 300 * 100) = 40.
            If licznikMin = 5 Then
                Panel3_nieRes.Enabled = False
                Timer1.Stop()
                Dim norm As Integer = Math.Floor(PzT_wyszukiwanieprzedrostkow_Class.punkty * lewel / (licznikMin * 60 + licznik) * 100)
                ' Reveal the remaining matches before the overlay covers the page.
                poszukajPrzedrostka()
                createEndPanel(norm)
            End If
        Else
            If licznik < 10 Then
                Label8.Text = "0" + licznik.ToString
            Else
                Label8.Text = licznik.ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Marks each label on the page whose lowercased text contains przed. Labels already LightGreen
    ''' keep that color, and the rest turn Green. Only the label text is lowercased, so a match
    ''' depends on how przed is stored.
    ''' </summary>
    Private Sub poszukajPrzedrostka()
        For Each item As Label In Panel7_nieRes.Controls
            If item.Text.ToLower.Contains(PzT_wyszukiwanieprzedrostkow_Class.przed) Then
                If Not item.BackColor = Color.LightGreen Then
                    item.BackColor = Color.Green
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Advances the run by one round: it ends the run on the fifth call since Start, and otherwise
    ''' builds the next page.
    ''' </summary>
    Public Sub restart()
        If trzyproby = 5 Then
            Panel3_nieRes.Enabled = False
            Timer1.Stop()
            ' Unlike the time-out, elapsed time here is whatever the clock shows, so a faster
            ' finish scores higher: 30 points at level 4 after 2:00 (120 seconds) give 100.
            Dim norm As Integer = Math.Floor(PzT_wyszukiwanieprzedrostkow_Class.punkty * lewel / (licznikMin * 60 + licznik) * 100)
            createEndPanel(norm)
        Else
            ' The level rises by one per round but never past maksymalnyPoziom; once at the cap,
            ' the same level repeats.
            If lewel + 1 > maksymalnyPoziom Then
            Else
                lewel += 1
            End If

            Label2.Text = lewel.ToString

            ' Same three steps in the same order as the first page in Button2_Click: new text,
            ' split for the level, then lay out into Panel7_nieRes with Label13 and Label1. Points
            ' are not reset here, so they accumulate across rounds.
            PzT_wyszukiwanieprzedrostkow_Class.generujTekst()
            PzT_wyszukiwanieprzedrostkow_Class.WybierzIpodzielTekst(lewel)
            PzT_wyszukiwanieprzedrostkow_Class.kreatorStrony(Panel7_nieRes, Label13, Label1)

            trzyproby += 1
        End If
    End Sub


    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Result card shown on the overlay. It is created once and reused by every ending, which is
    ''' why Start detaches it before disposing the overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    ''' <summary>
    ''' The current overlay, or Nothing when no ending is shown; Start checks it to clean up.
    ''' </summary>
    Dim pnlKoniec As Panel
    Dim _label11 As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label
    ''' <summary>
    ''' Used only in Load, to scale every control by one factor.
    ''' </summary>
    Dim Resizer As New Resizer
    Private Sub createEndPanel(ByVal punkty As Integer)
        ' Lock the page so no more answers are taken while the result shows.
        Panel7_nieRes.Enabled = False
        Dim pnl As New Panel
        pnlKoniec = pnl
        With pnl
            .Dock = DockStyle.Fill
            ' Alpha 100 of 255 dims the exercise behind the card rather than hiding it.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added before the card is positioned, because the card is centered using
        ' the overlay's docked size.
        Me.Controls.Add(pnl)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((pnl.Width - 276) / 2, (pnl.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        pnl.Controls.Add(panel_odpowiedzi2)
        ' The score and the exercise key are handed to DzienneCwiczenia_class, which fills the
        ' card.
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "PzT_cwiczenie7")
        pnl.BringToFront()
        ' Host forms are checked in this fixed order through their default instances, and only the
        ' first open one is updated.
        If Application.OpenForms.OfType(Of dzien3).Any() = True Then
            ' A positive score goes into the host's sum, list and label. Then the stored best for
            ' this exercise is read, and na_loadzie and na_exicie receive the score and level. The
            ' best is read before na_exicie gets the new score.
            If punkty > 0 Then
                dzien3.punkty_suma += punkty
                dzien3.ListaPunktow.Add(punkty)
                dzien3.Label3.Text = dzien3.punkty_suma
                dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien3.punkty_suma += 0
                dzien3.Label3.Text = dzien3.punkty_suma
                dzien3.ListaPunktow.Add(0)
            End If

            ' Enables the host's next-exercise picture box and gives it its image.
            dzien3.PictureBox2.Enabled = True
            dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien6).Any() = True Then
            If punkty > 0 Then
                dzien6.punkty_suma += punkty
                dzien6.ListaPunktow.Add(punkty)
                dzien6.Label3.Text = dzien6.punkty_suma
                dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien6.punkty_suma += 0
                dzien6.Label3.Text = dzien6.punkty_suma
                dzien6.ListaPunktow.Add(0)
            End If
            dzien6.PictureBox2.Enabled = True
            dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien8).Any() = True Then
            If punkty > 0 Then
                dzien8.punkty_suma += punkty
                dzien8.ListaPunktow.Add(punkty)
                dzien8.Label3.Text = dzien8.punkty_suma
                dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien8.punkty_suma += 0
                dzien8.Label3.Text = dzien8.punkty_suma
                dzien8.ListaPunktow.Add(0)
            End If
            dzien8.PictureBox2.Enabled = True
            dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien10).Any() = True Then
            If punkty > 0 Then
                dzien10.punkty_suma += punkty
                dzien10.ListaPunktow.Add(punkty)
                dzien10.Label3.Text = dzien10.punkty_suma
                dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien10.punkty_suma += 0
                dzien10.Label3.Text = dzien10.punkty_suma
                dzien10.ListaPunktow.Add(0)
            End If
            dzien10.PictureBox2.Enabled = True
            dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien11).Any() = True Then
            If punkty > 0 Then
                dzien11.punkty_suma += punkty
                dzien11.ListaPunktow.Add(punkty)
                dzien11.Label3.Text = dzien11.punkty_suma
                dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien11.punkty_suma += 0
                dzien11.Label3.Text = dzien11.punkty_suma
                dzien11.ListaPunktow.Add(0)
            End If
            dzien11.PictureBox2.Enabled = True
            dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien13).Any() = True Then
            If punkty > 0 Then
                dzien13.punkty_suma += punkty
                dzien13.ListaPunktow.Add(punkty)
                dzien13.Label3.Text = dzien13.punkty_suma
                dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien13.punkty_suma += 0
                dzien13.Label3.Text = dzien13.punkty_suma
                dzien13.ListaPunktow.Add(0)
            End If
            dzien13.PictureBox2.Enabled = True
            dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien15).Any() = True Then
            If punkty > 0 Then
                dzien15.punkty_suma += punkty
                dzien15.ListaPunktow.Add(punkty)
                dzien15.Label3.Text = dzien15.punkty_suma
                dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien15.punkty_suma += 0
                dzien15.Label3.Text = dzien15.punkty_suma
                dzien15.ListaPunktow.Add(0)
            End If
            dzien15.PictureBox2.Enabled = True
            dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien17).Any() = True Then
            If punkty > 0 Then
                dzien17.punkty_suma += punkty
                dzien17.ListaPunktow.Add(punkty)
                dzien17.Label3.Text = dzien17.punkty_suma
                dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien17.punkty_suma += 0
                dzien17.Label3.Text = dzien17.punkty_suma
                dzien17.ListaPunktow.Add(0)
            End If
            dzien17.PictureBox2.Enabled = True
            dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien19).Any() = True Then
            If punkty > 0 Then
                dzien19.punkty_suma += punkty
                dzien19.ListaPunktow.Add(punkty)
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien19.punkty_suma += 0
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.ListaPunktow.Add(0)
            End If
            dzien19.PictureBox2.Enabled = True
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien21).Any() = True Then
            If punkty > 0 Then
                dzien21.punkty_suma += punkty
                dzien21.ListaPunktow.Add(punkty)
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien21.punkty_suma += 0
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.ListaPunktow.Add(0)
            End If
            dzien21.PictureBox2.Enabled = True
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien23).Any() = True Then
            If punkty > 0 Then
                dzien23.punkty_suma += punkty
                dzien23.ListaPunktow.Add(punkty)
                dzien23.Label3.Text = dzien23.punkty_suma
                dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien23.punkty_suma += 0
                dzien23.Label3.Text = dzien23.punkty_suma
                dzien23.ListaPunktow.Add(0)
            End If
            dzien23.PictureBox2.Enabled = True
            dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien25).Any() = True Then
            If punkty > 0 Then
                dzien25.punkty_suma += punkty
                dzien25.ListaPunktow.Add(punkty)
                dzien25.Label3.Text = dzien25.punkty_suma
                dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien25.punkty_suma += 0
                dzien25.Label3.Text = dzien25.punkty_suma
                dzien25.ListaPunktow.Add(0)
            End If
            dzien25.PictureBox2.Enabled = True
            dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien27).Any() = True Then
            If punkty > 0 Then
                dzien27.punkty_suma += punkty
                dzien27.ListaPunktow.Add(punkty)
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien27.punkty_suma += 0
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.ListaPunktow.Add(0)
            End If
            dzien27.PictureBox2.Enabled = True
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien29).Any() = True Then
            If punkty > 0 Then
                dzien29.punkty_suma += punkty
                dzien29.ListaPunktow.Add(punkty)
                dzien29.Label3.Text = dzien29.punkty_suma
                dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                dzien29.punkty_suma += 0
                dzien29.Label3.Text = dzien29.punkty_suma
                dzien29.ListaPunktow.Add(0)
            End If
            dzien29.PictureBox2.Enabled = True
            dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any() = True Then
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie7", lewel)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie7"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub
    Private Sub dzien3_szukanieprzedrostkow_forma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Scaling only shrinks, so a control of at least 1100 x 680 keeps its designed layout.
        ' When both sides are smaller, the smaller ratio wins: 990 x 544 gives 0.8 over 0.9. One
        ' factor for both axes keeps proportions.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim Dzielna As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    Dzielna = Me.Width / 1100
                Else
                    Dzielna = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    Dzielna = Me.Width / 1100
                Else
                    Dzielna = Me.Height / 680
                End If
            End If
            ' Records the controls, then scales them all by the same factor on both axes.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, Dzielna, Dzielna, False)
            ' Re-anchors the panels to the scaled size: Panel2 sits 5 px in from the bottom-left
            ' corner, Panel9 at the top-left, and Panel15 just right of Panel2.
            Panel2.Location = New Point(5, Me.Height - 5 - Panel2.Height)
            Panel9.Location = New Point(2, 2)
            Panel15.Location = New Point(8 + Panel2.Width, Panel2.Location.Y)
        End If
        ' Processes pending window messages before the panel sizes below are read.
        Application.DoEvents()
        ' The play area is fixed at 900 wide and runs down to 6 px above Panel2. It is centered
        ' horizontally, 3 px from the top.
        Panel3_nieRes.Size = New Size(900, Panel2.Location.Y - 6)
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, 3)


        ' Panel7_nieRes is measured as a grid of 65 x 23 cells, and the level limit allows 50
        ' cells plus 25 per level. For 780 x 460: 12 x 20 = 240 cells, (240 - 50) / 25 = 7.6,
        ' which VB rounds to 8 when storing it in an Integer.
        Dim data_szer_kratki As Integer = Math.Floor(Panel7_nieRes.Width / 65)
        Dim data_wys_kratki_ As Integer = Math.Floor(Panel7_nieRes.Height / 23)
        maksymalnyPoziom = (data_wys_kratki_ * data_szer_kratki - 50) / 25

        ' Defaults used when the config file is absent. If reading fails partway, a line that was
        ' already read is kept.
        Dim _font As String = "Arial"
        Dim _fontsize As Integer = 14
        ' The file's first line is the font name and the second is the size; the size text is
        ' converted to Integer on assignment.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\" & "czytelnia.cfg") = True Then
            Dim intFileNum As Integer
            intFileNum = FreeFile()
            FileOpen(intFileNum, My.Application.Info.DirectoryPath & "\data\" & "czytelnia.cfg", OpenMode.Input)
            Try
                _font = LineInput(intFileNum)
                _fontsize = LineInput(intFileNum)
            Catch ex As Exception
                MsgBox("problem")
            End Try
            ' Closed after the Try in both outcomes, so a read error doesn't leave the file number
            ' open.
            FileClose(intFileNum)
        End If
        ' The exercise font and the Label5 preview both take the loaded or default font.
        PzT_wyszukiwanieprzedrostkow_Class.forntSzukanieslowa = New Font(_font, _fontsize)
        Label5.Font = PzT_wyszukiwanieprzedrostkow_Class.forntSzukanieslowa
    End Sub

    ''' <summary>
    ''' Lets the user pick the exercise font, starting from the current one. Cancel changes nothing.
    ''' Sizes of 30 or more become 30 in the same family and style, so 36 becomes 30.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FontDialog1.Font = PzT_wyszukiwanieprzedrostkow_Class.forntSzukanieslowa

        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                PzT_wyszukiwanieprzedrostkow_Class.forntSzukanieslowa = FontDialog1.Font
            Else
                PzT_wyszukiwanieprzedrostkow_Class.forntSzukanieslowa = FontDialog1.Font
            End If

            Label5.Font = PzT_wyszukiwanieprzedrostkow_Class.forntSzukanieslowa
        End If
    End Sub

    ''' <summary>
    ''' Starts the run that Start prepared: hides the start panel, zeroes the points, builds the
    ''' first page at Start's level and starts the clock. Points are reset only here, so they add up
    ''' across the rounds that restart builds.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Panel1.Visible = False
        PzT_wyszukiwanieprzedrostkow_Class.punkty = 0
        PzT_wyszukiwanieprzedrostkow_Class.generujTekst()
        PzT_wyszukiwanieprzedrostkow_Class.WybierzIpodzielTekst(lewel)
        PzT_wyszukiwanieprzedrostkow_Class.kreatorStrony(Panel7_nieRes, Label13, Label1)
        Timer1.Start()
    End Sub
End Class
