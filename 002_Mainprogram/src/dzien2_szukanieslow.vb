' Runs a timed exercise in which a generated text page is laid out in Panel7_nieRes and labels
' matching a chosen word are highlighted once time runs out. Start sets the level and shows
' Panel1. Button2 builds the first page through Odnajdowanie_slowa_Class and starts Timer1, which
' slides Panel2 left as a countdown, while restart builds each later page and raises the level
' every five rounds up to a ceiling computed at load. When the countdown ends, the rounded score
' is credited to the first open host form found in a fixed order, progress data goes to
' Wykresy_postepu_Class, and a dimmed overlay with a summary panel is shown. Load scales the
' layout from a 1100×680 design size and reads the font that Odnajdowanie_slowa_Class uses for the
' page, and Button1 lets the user change that font.
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D

Public Class dzien2_szukanieslow
    ''' <summary>
    ''' The parent whose Resize event this control is subscribed to, kept so the handler can be
    ''' detached from that same object when the parent changes.
    ''' </summary>
    Private _lastParent As Control
    Dim Odnajdowanie_slowa_Class As New Odnajdowanie_slowa_Class
    Dim DzisiejszyNajlepszyWynik As Integer = 0

    ''' <summary>
    ''' lewel is the level passed to WybierzIpodzielTekst, maksymalnyPoziom is its ceiling, set in
    ''' Load from the page area's size, and codrugi counts restart calls between level-ups.
    ''' </summary>
    Dim lewel, maksymalnyPoziom, codrugi As Integer

    ''' <summary>
    ''' These three values are passed to na_loadzie only when a positive score is recorded, and
    ''' data_najwiekszaZBazy is then handed on to na_exicie.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date

    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0

    ''' <summary>
    ''' Created once and reused by every createEndPanel call, so each call places the same panel
    ''' into a newly created overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    Dim Resizer As New Resizer

    ''' <summary>
    ''' Runs on this control's own resize and, once ParentChanged has attached it, on the parent's
    ''' resize too, so either event makes the control fit the parent again.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e _
 As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Fills the parent's whole client area, height as well as width, and pins the left edge to 0
    ''' while Top is left as it is; with no parent it does nothing.
    ''' </summary>
    Private Sub resizeToParentWidth()
        ' make myControl the same width as its parent
        If (Me.Parent IsNot Nothing) Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Without the removal below, a former parent would keep resizing this control after the
    ''' control has moved to another parent.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e _
 As EventArgs) Handles Me.ParentChanged
        ' make sure resize handler added and removed properly
        ' when parent changes

        If (_lastParent IsNot Nothing) Then
            RemoveHandler _lastParent.Resize, _
                                   AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent

        If (Me.Parent IsNot Nothing) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fits the new parent at once, without waiting for the parent's first Resize event.
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Prepares a round at the given level and shows Panel1; play only begins when Button2 is
    ''' clicked. Because codrugi starts at -1, the first restart brings it to 0, so the first
    ''' level-up comes after six restarts and each later one after five more.
    ''' </summary>
    Sub Start(ByVal _lewel As Integer)
        Label5.Text = "0"
        codrugi = -1
        lewel = _lewel
        Label3.Text = lewel.ToString
        ' Dividing with / gives a Double, which VB converts to Integer with round-half-to-even;
        ' for example, a width of 1000 and a Panel1 width of 401 give 299.5, which becomes 300.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Me.Height - Panel1.Height) / 2)
        Panel1.Visible = True
    End Sub





    ''' <summary>
    ''' Starts play: the score is reset before the first page is generated, the text is split
    ''' according to lewel and laid out in Panel7_nieRes with Label7, and Panel2 returns to X = 0 so
    ''' the countdown runs its full length.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Panel1.Visible = False
        Me.Panel3_nieRes.Enabled = True
        Me.Panel7_nieRes.Enabled = True
        Odnajdowanie_slowa_Class.punkty = 0
        Odnajdowanie_slowa_Class.generujTekst()
        Odnajdowanie_slowa_Class.WybierzIpodzielTekst(lewel)
        Odnajdowanie_slowa_Class.kreatorStrony(Panel7_nieRes, Label7)
        Panel2.Location = New Point(0, 0)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Builds the next page at the current level. Example with maksymalnyPoziom 4: lewel 2 and
    ''' codrugi 4 become codrugi 5, lewel 3 and codrugi 0; then four more calls keep level 3 and the
    ''' fifth raises it to 4.
    ''' </summary>
    Sub restart()
        codrugi += 1
        If codrugi = 5 Then
            If lewel + 1 <= maksymalnyPoziom Then
                lewel += 1
                codrugi = 0
            Else
                codrugi = 0
            End If
        End If
        Label3.Text = lewel.ToString
        Odnajdowanie_slowa_Class.generujTekst()
        Odnajdowanie_slowa_Class.WybierzIpodzielTekst(lewel)
        Odnajdowanie_slowa_Class.kreatorStrony(Panel7_nieRes, Label7)
        ' The score shown is rounded with round-half-to-even, so 2.5 shows as 2 and 3.5 as 4.
        Label5.Text = Math.Round(Odnajdowanie_slowa_Class.punkty).ToString
    End Sub

    ''' <summary>
    ''' Each tick moves Panel2 one pixel left; starting from X = 0, reaching -120 takes 120 ticks,
    ''' so a round lasts 120 times Timer1's interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim loc As Point
        loc = New Point()
        loc = Panel2.Location
        loc.X -= 1
        Panel2.Location = loc
        If loc.X <= -120 Then
            ' The timer stops first, so the end-of-round work runs only once even though later
            ' code resets Panel2 to X = 0.
            Timer1.Stop()
            poszukajPrzedrostka()
            ' Only the first host form type found open in this If/ElseIf order gets the score,
            ' even when several are open; each host is reached through its VB default form
            ' instance.
            If Application.OpenForms().OfType(Of dzien2)().Any() Then
                ' Points are rounded before the test, so 0.4 counts as zero and goes to the Else
                ' branch, while 7.6 adds 8.
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien2.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien2.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))

                    dzien2.Label3.Text = dzien2.punkty_suma
                    ' The best score for PzT_cwiczenie1 is read before na_loadzie and na_exicie
                    ' are given this round's data.
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    ' na_exicie receives the rounded score, the date that na_loadzie was given,
                    ' the exercise key and the current level.
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else

                    ' With a zero score the best score and a 0 are still appended, so each round
                    ' adds one entry to both najlepszeWyniki and ListaPunktow; na_loadzie and
                    ' na_exicie are not called in this case.
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.ListaPunktow.Add(0)

                End If

                ' Enables the host's PictureBox2 and sets its image; this happens for both zero
                ' and positive scores.
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien7)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien7.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien7.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))

                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else

                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.ListaPunktow.Add(0)

                End If

                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien9)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien9.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien9.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else

                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.ListaPunktow.Add(0)

                End If

                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien12)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien12.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien12.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else

                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien12.punkty_suma += 0
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.ListaPunktow.Add(0)

                End If

                dzien12.PictureBox2.Enabled = True
                dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien14)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien14.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien14.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien14.Label3.Text = dzien14.punkty_suma
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien14.punkty_suma += 0
                    dzien14.Label3.Text = dzien14.punkty_suma
                    dzien14.ListaPunktow.Add(0)

                End If

                dzien14.PictureBox2.Enabled = True
                dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien16)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien16.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien16.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien16.Label3.Text = dzien16.punkty_suma
                    dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else
                    dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien16.punkty_suma += 0
                    dzien16.Label3.Text = dzien16.punkty_suma
                    dzien16.ListaPunktow.Add(0)

                End If

                dzien16.PictureBox2.Enabled = True
                dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien18)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien18.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien18.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien18.Label3.Text = dzien18.punkty_suma
                    dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else
                    dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien18.punkty_suma += 0
                    dzien18.Label3.Text = dzien18.punkty_suma
                    dzien18.ListaPunktow.Add(0)
                End If
                dzien18.PictureBox2.Enabled = True
                dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien20)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien20.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien20.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien20.Label3.Text = dzien20.punkty_suma
                    dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else
                    dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien20.punkty_suma += 0
                    dzien20.Label3.Text = dzien20.punkty_suma
                    dzien20.ListaPunktow.Add(0)
                End If

                dzien20.PictureBox2.Enabled = True
                dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien22)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien22.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien22.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien22.Label3.Text = dzien22.punkty_suma
                    dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else
                    dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien22.punkty_suma += 0
                    dzien22.Label3.Text = dzien22.punkty_suma
                    dzien22.ListaPunktow.Add(0)
                End If

                dzien22.PictureBox2.Enabled = True
                dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien24)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien24.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien24.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien24.Label3.Text = dzien24.punkty_suma
                    dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else
                    dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien24.punkty_suma += 0
                    dzien24.Label3.Text = dzien24.punkty_suma
                    dzien24.ListaPunktow.Add(0)
                End If

                dzien24.PictureBox2.Enabled = True
                dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien26)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien26.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien26.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien26.Label3.Text = dzien26.punkty_suma
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)

                Else
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien26.punkty_suma += 0
                    dzien26.Label3.Text = dzien26.punkty_suma
                    dzien26.ListaPunktow.Add(0)
                End If

                dzien26.PictureBox2.Enabled = True
                dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien28)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien28.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien28.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien28.Label3.Text = dzien28.punkty_suma
                    dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else
                    dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien28.punkty_suma += 0
                    dzien28.Label3.Text = dzien28.punkty_suma
                    dzien28.ListaPunktow.Add(0)
                End If

                dzien28.PictureBox2.Enabled = True
                dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien30)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    dzien30.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    dzien30.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    dzien30.Label3.Text = dzien30.punkty_suma
                    dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else
                    dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    dzien30.punkty_suma += 0
                    dzien30.Label3.Text = dzien30.punkty_suma
                    dzien30.ListaPunktow.Add(0)
                End If

                dzien30.PictureBox2.Enabled = True
                dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any() Then
                If Math.Round(Odnajdowanie_slowa_Class.punkty) > 0 Then
                    losowe_treningi.punkty_suma += Math.Round(Odnajdowanie_slowa_Class.punkty)
                    losowe_treningi.ListaPunktow.Add(Math.Round(Odnajdowanie_slowa_Class.punkty))
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Round(Odnajdowanie_slowa_Class.punkty), data_najwiekszaZBazy, "PzT_cwiczenie1", lewel)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie1"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)
                End If

                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' The overlay is built after the score is credited, and it shows the same rounded
            ' value.
            createEndPanel()
            Me.Panel3_nieRes.Enabled = False
            ' Panel2 is moved back to its start position, so a later Timer1.Start begins a full
            ' countdown.
            Panel2.Location = New Point(0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Turns Green every label in the page area whose text exactly matches the chosen word (the
    ''' comparison is case-sensitive), leaving labels that are already LightGreen unchanged so they
    ''' stay distinct.
    ''' </summary>
    Private Sub poszukajPrzedrostka()
        For Each element As Label In Panel7_nieRes.Controls
            If element.Text = Odnajdowanie_slowa_Class.wybraneslowo.ToString Then
                If Not element.BackColor = Color.LightGreen Then
                    element.BackColor = Color.Green
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Covers the control with a dimmed full-size overlay and centers the reused result panel on
    ''' it, filled with content for the rounded score.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3_nieRes.Enabled = False
        Dim panel_wypelnijacy As New Panel
        With panel_wypelnijacy
            .Dock = DockStyle.Fill
            ' An alpha of 100 out of 255 makes the black overlay partly see-through, so the page
            ' stays visible behind it.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added before the centering math, so that docking has already given it the
        ' control's size; for example, 1100×680 places the 276×382 panel at (412, 149).
        Controls.Add(panel_wypelnijacy)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((panel_wypelnijacy.Width - 276) / 2, (panel_wypelnijacy.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel_wypelnijacy.Controls.Add(panel_odpowiedzi2)
        ' DodajTresc receives the same rounded score that was credited to the host form.
        DzienneCwiczenia_class.DodajTresc(Math.Round(Odnajdowanie_slowa_Class.punkty), panel_odpowiedzi2, "PzT_cwiczenie1")
        ' Raises the overlay above the control's other children so it is drawn on top of the page.
        panel_wypelnijacy.BringToFront()
    End Sub


  
    Private Sub dzien2_szukanieslow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 1100×680 is the design size; if either side is smaller, every control is scaled down,
        ' and a larger control is left at design scale.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim scale As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                ' When both sides are too small, the smaller of the two ratios is used. For
                ' example, 880 × 476 gives 0.8 against 0.7, so scale = 0.7. One scale is used for
                ' both axes to keep proportions.
                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    scale = (Me.Width / 1100)
                Else
                    scale = (Me.Height / 680)
                End If
            ElseIf Me.Width < 1100 Then
                ' Only the width is too small, so for example a width of 990 gives a scale of 0.9.
                scale = (Me.Width / 1100)
            Else
                scale = (Me.Height / 680)
            End If
            ' All controls are collected first and then resized with the same factor on both axes.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, scale, scale, False)
            ' After scaling, Panel8 is pinned to the top-left corner, Panel6 to the bottom-left 5
            ' px above the bottom, and Panel14 to the bottom-right at Panel6's height.
            Panel8.Location = New Point(2, 2)
            Panel6.Location = New Point(10, Me.Height - 5 - Panel6.Height)
            Panel14.Location = New Point(Me.Width - 10 - Panel14.Width, Panel6.Location.Y)
        End If
        ' This and the steps below run even without scaling: Panel15 is placed just right of
        ' Panel6 on the same row.
        Panel15.Location = New Point(15 + Panel6.Width, Panel6.Location.Y)
        ' The expression simplifies to Panel6.Location.Y - 6; for example, with Panel6 at Y = 600
        ' the height is 594, and with the top at 3 the panel ends 3 px above Panel6.
        Panel3_nieRes.Size = New Size(Panel3_nieRes.Width, (Me.Height) - (6 + (Me.Height - Panel6.Location.Y)))
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, 3)
        ' Pending window messages are processed before Panel7_nieRes is measured below.
        Application.DoEvents()

        ' The page area is treated as a grid of 65×23-pixel cells, and partial cells are dropped.
        Dim szerokosc As Integer = Math.Floor(Panel7_nieRes.Width / 65)
        Dim wysokosc As Integer = Math.Floor(Panel7_nieRes.Height / 23)

        ' For example, a 700×300 area gives 10×13 = 130 cells, and (130 - 50) / 25 = 3.2 converts
        ' to a level ceiling of 3; with fewer than 50 cells the ceiling is negative.
        maksymalnyPoziom = ((szerokosc * wysokosc) - 50) / 25

        Dim nazwaCzcionki As String = "Arial"
        Dim rozmiarczcionki As Integer = 14

        ' The config file is read as two lines, the font name and then the size; without the file,
        ' Arial at 14 is used.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\czytelnia.cfg") Then
            Dim filenumber As Integer = FreeFile()
            FileOpen(filenumber, My.Application.Info.DirectoryPath & "\data\czytelnia.cfg", OpenMode.Input)
            Try
                nazwaCzcionki = LineInput(filenumber)
                ' The size line is converted implicitly to Integer, so non-numeric text throws;
                ' the name may already have been replaced by then, while the size stays 14.
                rozmiarczcionki = LineInput(filenumber)
            Catch ex As Exception
                MsgBox("problem")
            End Try
            ' The file is closed after the Try block, whether or not the read succeeded.
            FileClose(filenumber)
        End If
        ' The font is stored on Odnajdowanie_slowa_Class, which builds the page, and Label4 shows
        ' it as a sample.
        Odnajdowanie_slowa_Class.forntSzukanieslowa = New Font(nazwaCzcionki, rozmiarczcionki)
        Label4.Font = Odnajdowanie_slowa_Class.forntSzukanieslowa
    End Sub

    ''' <summary>
    ''' The dialog opens with the current page font, and Cancel leaves that font unchanged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FontDialog1.Font = Odnajdowanie_slowa_Class.forntSzukanieslowa
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Sizes from 30 up are capped at 30 with the family and style kept; the dialog's own
            ' font is replaced too, so the next time the dialog opens it shows 30.
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                Odnajdowanie_slowa_Class.forntSzukanieslowa = FontDialog1.Font
            Else
                Odnajdowanie_slowa_Class.forntSzukanieslowa = FontDialog1.Font
            End If
            ' Only the sample label is updated at once; the new font reaches the page when
            ' Odnajdowanie_slowa_Class next builds one.
            Label4.Font = Odnajdowanie_slowa_Class.forntSzukanieslowa
        End If
    End Sub

End Class
