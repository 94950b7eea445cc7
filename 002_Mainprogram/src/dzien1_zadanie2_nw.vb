''' <summary>
''' Runs a timed memory drill inside a host form: pairs of values from PPW_cwiczenie1_nw are flashed
''' in Label7_nieRes and Label8_nieRes, hidden, and the user types them back. Control passes through
''' a chain of timers. Button1 starts Timer1 (the session bar) and Timer3 (a blinking cue). Timer3
''' calls generujLiczby, which starts Timer2, and Timer2 hides the pair through zaslon; an answer
''' given by Button3 or Enter is then scored and either starts Timer4 for the next pair or, once the
''' list is used up, offers a repeat (Button4) or a level up (Button5), or forces a lower level
''' (Timer5). The fields poziom, licznik, licznik2, niepoprawne and pytanieczyzwiekszycPoziom carry
''' the round state between these handlers. When Timer1's bar runs out, the floored score is added
''' to whichever host form is open and a result overlay covers the control.
''' </summary>
Public Class dzien1_zadanie2_nw


    ''' <summary>
    ''' Parent whose Resize event is hooked, kept so the handler can be removed from it when the
    ''' control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Supplies the pair lists listaL and listaR, checks answers with checker and accumulates
    ''' punkty; it is created with this control, so the score lasts as long as the control does.
    ''' </summary>
    Dim PPW_cwiczenie1_nw As New PPW_cwiczenie1_nw
    ''' <summary>
    ''' True makes every call to generujIloscWierszy pass mode 0, False passes mode 1.
    ''' </summary>
    Dim liczbyLitery As Boolean
    ''' <summary>
    ''' Current level; Button5 stops raising it at 99, and zmniejszPoziom never takes a level of 1
    ''' or more below 1.
    ''' </summary>
    Dim poziom As Integer
    ''' <summary>
    ''' Used only at Load to scale the controls down on small screens.
    ''' </summary>
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Counts Timer3 ticks of the blinking cue; at 7 the cue ends and the next pair is shown.
    ''' </summary>
    Dim timer_migaka_kropki As Integer = 0
    ''' <summary>
    ''' Blink phase: True means the next Timer3 tick shows Label5 green with the pair labels red.
    ''' </summary>
    Dim migawka As Boolean = True
    ''' <summary>
    ''' Index of the next pair to show in listaL and listaR; it wraps to 0 after the last pair.
    ''' </summary>
    Dim licznik As Integer
    ''' <summary>
    ''' Index of the pair just shown, passed to checker so the answer is compared with that pair
    ''' even though licznik has already moved on.
    ''' </summary>
    Dim licznik2 As Integer
    ''' <summary>
    ''' Set once the last pair of the list has been shown; the next answer then ends the round
    ''' instead of moving to another pair.
    ''' </summary>
    Dim pytanieczyzwiekszycPoziom As Boolean
    ''' <summary>
    ''' Timer2 ticks since the pair appeared; at 3 the pair is hidden and the count goes back to 0.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Result panel placed on the end-of-session overlay and filled by DodajTresc; the field is
    ''' reused if the overlay is built again.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label
    Dim _label22, _label33 As New Label
    ''' <summary>
    ''' Passed with data_najwiekszaZBazy and poziommax to na_loadzie when a positive score is saved
    ''' at the end of a session.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date
    ''' <summary>
    ''' Reads the best "PPW_Linie" score and stores the new one when Timer1 ends the session.
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    Dim poziommax As Integer = 0
    Dim lewel As Integer
    ''' <summary>
    ''' Wrong answers counted across the current list; it is reset only when the list's last pair
    ''' has been answered, so four misses anywhere in one list lead to a lower level.
    ''' </summary>
    Dim niepoprawne As Integer = 0
    ''' <summary>
    ''' Font applied to both pair labels by Button2; the old text width is measured in it before the
    ''' font dialog replaces it.
    ''' </summary>
    Public FontStandard As New Font("Arial", 24, FontStyle.Bold)
    ''' <summary>
    ''' Extra width per row in the layout formula of SzerokoscWysokows; starts at 1 and is
    ''' recomputed from font measurements in Button2.
    ''' </summary>
    Dim zmiennawielkoscitekstu As Integer = 1
    ''' <summary>
    ''' Width of Label8_nieRes's text in the previous FontStandard, measured before the font dialog
    ''' opens.
    ''' </summary>
    Dim szerokoscTekstu As Size

    ''' <summary>
    ''' Handles both this control's own Resize and, through the AddHandler in ParentChanged, the
    ''' parent's Resize, so either change refits the control.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Fills the parent's client area from the left edge; while there is no parent nothing is
    ''' changed.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one so only the current parent
    ''' drives the size, then fits at once, since the new parent may already have its final size.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then _
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Below 1100 × 680 every control is scaled by one factor. With both sides short the smaller
    ''' ratio is used: 990 × 544 gives 0.9 and 0.8, so 0.8.
    ''' </summary>
    Private Sub dzien1_zadanie2_nw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim skaleok As Double
            ' When only one side is short, that side's own ratio is used: 990 × 700 gives 0.9.
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    skaleok = Me.Width / 1100
                Else
                    skaleok = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    skaleok = Me.Width / 1100
                Else
                    skaleok = Me.Height / 680
                End If
            End If
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, skaleok, skaleok, False)
            ' After scaling, the bottom row is re-anchored 5 px above the lower edge: Panel4 at
            ' the left, Panel14 5 px to its right, Panel9 flush right, all at Panel4's top; Panel7
            ' goes to the top-left corner.
            Panel4.Location = New Point(5, (Me.Height - Panel4.Height - 5))
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, (Me.Height - Panel4.Height - 5))
            Panel9.Location = New Point(Me.Width - Panel9.Width - 5, Me.Height - Panel4.Height - 5)
            Panel7.Location = New Point(2, 2)
        End If
        ' Processes queued window messages before the centring below reads the panel sizes.
        Application.DoEvents()
        ' Centres Panel1_nieRes horizontally in the parent and vertically in the space above
        ' Panel4; Me.Parent must already be set here, since its Width is read. A parent 1111 wide,
        ' a panel 711 × 300 and Panel4 at Y 600 give (200, 150).
        Panel1_nieRes.Location = New Point((Me.Parent.Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height) / 2)
    End Sub

    ''' <summary>
    ''' Called by the host with the level and the mode; it only builds the first list and the
    ''' layout, and the drill itself starts with Button1.
    ''' </summary>
    Sub Start(lewel As Integer, _liczbyLitery As Boolean)
        poziom = lewel
        liczbyLitery = _liczbyLitery
        If liczbyLitery = True Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, lewel, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, lewel, 10)
        End If
        ' Reads poziom, so it has to come after poziom is set above.
        SzerokoscWysokows2()
    End Sub

    ''' <summary>
    ''' Blinks a cue before each pair: ticks alternate Label5 green with the pair labels red, and
    ''' Label5 red with them black. Counting from 0, ticks 0 to 6 blink and tick 7 restores black
    ''' and red, stops the timer and shows the next pair, eight ticks in all.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If timer_migaka_kropki >= 7 Then
            Timer3.Stop()
            Label7_nieRes.ForeColor = Color.Black
            Label8_nieRes.ForeColor = Color.Black
            Label5_nieRes.ForeColor = Color.Red
            generujLiczby()
        Else
            If migawka = True Then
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
    ''' <summary>
    ''' Shows the pair at licznik, remembers its index in licznik2 for the checker, advances licznik
    ''' and starts Timer2, which hides the pair after three ticks.
    ''' </summary>
    Private Sub generujLiczby()
        Label7_nieRes.Text = PPW_cwiczenie1_nw.listaL(licznik).ToString
        Label8_nieRes.Text = PPW_cwiczenie1_nw.listaR(licznik).ToString
        licznik2 = licznik
        licznik += 1
        ' Example: with 10 pairs, showing index 9 makes licznik 10, which marks the list as
        ' finished and wraps licznik to 0 for the next list.
        If licznik = PPW_cwiczenie1_nw.listaL.Count Then
            pytanieczyzwiekszycPoziom = True
            licznik = 0
        End If
        Timer2.Start()
    End Sub
    ''' <summary>
    ''' Fits Panel1_nieRes and the inner Panel3_nieRes to the level. With w = 300 + rows*5 +
    ''' rows*zmiennawielkoscitekstu*2 + cols*15*Ceiling(rows/3): if w exceeds the control width both
    ''' panels take nearly the full width; if w + 20 is under 711 the outer panel stays 711 and the
    ''' inner one is w; otherwise the outer panel is w + 40.
    ''' </summary>
    Private Sub SzerokoscWysokows()
        Dim szerokoscokna As Integer = Me.Width
        ' Level to grid: rows = Floor(poziom/10) + 1 and cols is the remainder. Level 23 gives 3
        ' rows and 3 columns; level 10 gives 2 rows and 0 columns.
        Dim ileWierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ileKolumn As Integer = poziom - ((ileWierszy - 1) * 10)
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        ' Level 23 with zmiennawielkoscitekstu 1: w = 300 + 15 + 6 + 45 = 366, and 386 < 711, so
        ' the middle branch applies: outer 711, inner 366.
        If 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3) > szerokoscokna Then
            Panel1_nieRes.Width = szerokoscokna - 10
            Panel3_nieRes.Width = szerokoscokna - 50
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        ElseIf 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3) + 20 < 711 Then
            Panel1_nieRes.Width = 711
            Panel3_nieRes.Width = 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3)
        Else
            Panel1_nieRes.Width = 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3) + 40
            Panel3_nieRes.Width = 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3)
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        End If
        ' The inner panel is centred in the outer one and split in two: prawo_nieRes gets half its
        ' width minus 12 and lewo_nieRes half minus 10, e.g. 171 and 173 for 366.
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        prawo_nieRes.Size = New Size((Panel3_nieRes.Width / 2) - 12, prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New Size((Panel3_nieRes.Width / 2) - 10, lewo_nieRes.Size.Height)
    End Sub

    ''' <summary>
    ''' Same computation as SzerokoscWysokows; Start and Button2 call this one, while Button1,
    ''' Button4, Button5 and zmniejszPoziom call the other.
    ''' </summary>
    Private Sub SzerokoscWysokows2()
        Dim szerokoscokna As Integer = Me.Width
        Dim ileWierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ileKolumn As Integer = poziom - ((ileWierszy - 1) * 10)
        Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        If 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3) > szerokoscokna Then
            Panel1_nieRes.Width = szerokoscokna - 10
            Panel3_nieRes.Width = szerokoscokna - 50
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        ElseIf 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3) + 20 < 711 Then
            Panel1_nieRes.Width = 711
            Panel3_nieRes.Width = 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3)
        Else
            Panel1_nieRes.Width = 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3) + 40
            Panel3_nieRes.Width = 300 + ((ileWierszy * 5) + (ileWierszy * zmiennawielkoscitekstu * 2)) + (ileKolumn * 15) * Math.Ceiling(ileWierszy / 3)
            Panel1_nieRes.Location = New Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        End If
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        prawo_nieRes.Size = New Size((Panel3_nieRes.Width / 2) - 12, prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New Size((Panel3_nieRes.Width / 2) - 10, lewo_nieRes.Size.Height)
    End Sub

    ''' <summary>
    ''' Hides the pair once three ticks have passed, so the pair stays up for three Timer2
    ''' intervals: at level 23, with a 270 ms interval, that is 810 ms.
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
    ''' Turns the pair labels white and enables input, focusing the TextBox so the user can type at
    ''' once.
    ''' </summary>
    Private Sub zaslon()
        TextBox1_nieRes.Enabled = True
        Label7_nieRes.ForeColor = Color.White
        Label8_nieRes.ForeColor = Color.White
        Button3_nieRes.Enabled = True
        TextBox1_nieRes.Select()
        TextBox1_nieRes.Focus()
    End Sub
    ''' <summary>
    ''' Session clock: each tick moves Panel6 one pixel left, so from X 0 the session ends after 120
    ''' ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim lokalizacjapaska As Point = Panel6.Location
        lokalizacjapaska.X = lokalizacjapaska.X - 1
        Panel6.Location = lokalizacjapaska
        ' At the end the drill is frozen and the floored score is posted to the first host form
        ' type found open, in the order dzien1 to dzien13 and then losowe_treningi; only one
        ' branch runs.
        If (lokalizacjapaska.X <= -120) Then
            Panel3_nieRes.Enabled = False
            Panel6.Location = New Point(0, 0)
            Timer1.Stop()
            Timer2.Stop()
            ' Label2 shows the floored score; the same Math.Floor value is used for every host
            ' update below.
            Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
            If Application.OpenForms.OfType(Of dzien1)().Any Then
                ' A positive score is added to the host's sum, list and label and saved through
                ' na_loadzie and then na_exicie, with MaksymalnaIloscPkt read before the new score
                ' is passed on. A score of 0 or less still adds 0 to ListaPunktow and the previous
                ' best to najlepszeWyniki, so both lists gain one entry either way.
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien1.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien1.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien1.Label3.Text = dzien1.punkty_suma
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien1.punkty_suma += 0
                    dzien1.Label3.Text = dzien1.punkty_suma
                    dzien1.ListaPunktow.Add(0)
                End If
                ' The host's PictureBox2 is enabled with the nastepnecwi_nm image whether or not
                ' points were scored.
                dzien1.PictureBox2.Enabled = True
                dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien2)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien2.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien2.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.ListaPunktow.Add(0)
                End If
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien3)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien3.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien3.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien3.punkty_suma += 0
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.ListaPunktow.Add(0)
                End If
                dzien3.PictureBox2.Enabled = True
                dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien4)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien4.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien4.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien4.punkty_suma += 0
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.ListaPunktow.Add(0)
                End If
                dzien4.PictureBox2.Enabled = True
                dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien5)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien5.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien5.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien5.punkty_suma += 0
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.ListaPunktow.Add(0)
                End If
                dzien5.PictureBox2.Enabled = True
                dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien6)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien6.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien6.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien6.punkty_suma += 0
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.ListaPunktow.Add(0)
                End If
                dzien6.PictureBox2.Enabled = True
                dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien7)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien7.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien7.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.ListaPunktow.Add(0)
                End If
                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien8)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien8.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien8.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien8.punkty_suma += 0
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.ListaPunktow.Add(0)
                End If
                dzien8.PictureBox2.Enabled = True
                dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien9)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien9.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien9.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.ListaPunktow.Add(0)
                End If
                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien10)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien10.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien10.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien10.punkty_suma += 0
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.ListaPunktow.Add(0)
                End If
                dzien10.PictureBox2.Enabled = True
                dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien11)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien11.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien11.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien11.Label3.Text = dzien11.punkty_suma
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien11.punkty_suma += 0
                    dzien11.Label3.Text = dzien11.punkty_suma
                    dzien11.ListaPunktow.Add(0)
                End If
                dzien11.PictureBox2.Enabled = True
                dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien12)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien12.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien12.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien12.punkty_suma += 0
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.ListaPunktow.Add(0)
                End If
                dzien12.PictureBox2.Enabled = True
                dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien13)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    dzien13.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    dzien13.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    dzien13.Label3.Text = dzien13.punkty_suma
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    dzien13.punkty_suma += 0
                    dzien13.Label3.Text = dzien13.punkty_suma
                    dzien13.ListaPunktow.Add(0)
                End If
                dzien13.PictureBox2.Enabled = True
                dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of losowe_treningi)().Any Then
                If Math.Floor(PPW_cwiczenie1_nw.punkty) > 0 Then
                    losowe_treningi.punkty_suma += Math.Floor(PPW_cwiczenie1_nw.punkty)
                    losowe_treningi.ListaPunktow.Add(Math.Floor(PPW_cwiczenie1_nw.punkty))
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(PPW_cwiczenie1_nw.punkty), data_najwiekszaZBazy, "PPW_Linie", poziom)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)
                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' The overlay is built after the host update, whichever branch ran, and also when no
            ' host form matched.
            createEndPanel()
        End If
    End Sub
    ''' <summary>
    ''' Covers the whole control with a semi-transparent black overlay (alpha 100) and centres the
    ''' 276 × 382 result panel on it; Panel1_nieRes is disabled so the drill below cannot be used.
    ''' </summary>
    Private Sub createEndPanel()
        Panel1_nieRes.Enabled = False
        Dim _Panel_Zaslona As New Panel
        With _Panel_Zaslona
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added here, before the result panel is centred from its Width and Height.
        Me.Controls.Add(_Panel_Zaslona)
        With panel_odpowiedzi2
            .Size = New Size(1000 * 0.276, 1000 * 0.382)
            ' For example, an overlay of 1100 × 680 places the panel at (412, 149).
            .Location = New Point((_Panel_Zaslona.Width - (1000 * 0.276)) / 2, (_Panel_Zaslona.Height - (1000 * 0.382)) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        _Panel_Zaslona.Controls.Add(panel_odpowiedzi2)
        ' Receives the floored score, the same value that was sent to the host form.
        DzienneCwiczenia_class.DodajTresc(Math.Floor(PPW_cwiczenie1_nw.punkty), panel_odpowiedzi2, "PPW_Linie")
        ' Raises the overlay above the controls already on this control so it covers them.
        _Panel_Zaslona.BringToFront()
    End Sub

    ''' <summary>
    ''' Scores the typed answer against pair licznik2 and locks input until the next pair; a Tomato
    ''' background left on the TextBox counts as a miss. If the list is finished, four or more
    ''' misses give a red panel and a drop in level through Timer5, while fewer give a green panel
    ''' and enable repeat (Button4) and level up (Button5); either way poziom/10 is added as a
    ''' bonus, e.g. 2.3 at level 23. Otherwise Timer4 moves on to the next pair.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3_nieRes.Click
        PPW_cwiczenie1_nw.checker(TextBox1_nieRes, poziom, licznik2)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        If TextBox1_nieRes.BackColor = Color.Tomato Then
            niepoprawne += 1
        End If
        ' niepoprawne is cleared only in the finished-list branches, so misses accumulate across
        ' the whole list.
        If niepoprawne >= 4 Then
            If pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.Tomato
                PPW_cwiczenie1_nw.punkty += poziom / 10
                Timer5.Start()
            Else
                Timer4.Start()
            End If
        Else
            If pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.YellowGreen
                Button4_nieRes.Enabled = True
                Button5_nieRes.Enabled = True
                PPW_cwiczenie1_nw.punkty += poziom / 10
            Else
                Timer4.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot: stopped on its first tick, then the level is lowered and a new list starts.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszPoziom()
    End Sub

    ''' <summary>
    ''' Lowers the level to the previous multiple of 5, or by one if it is already on one, never
    ''' reaching 0: 13 goes to 10, 10 to 9 and 5 to 4, while 1 to 4 stay put. It then rebuilds the
    ''' list and restarts the drill the same way as Button4 and Button5.
    ''' </summary>
    Private Sub zmniejszPoziom()
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Dim resztaPoziomu As Integer = poziom Mod 5
        If resztaPoziomu = 0 Then
            If poziom - 1 <> 0 Then
                poziom -= 1
                ' Button2_nieRes's text is changed only when the level actually dropped.
                Button2_nieRes.Text = "Zwiększ poziom trudności >>"
            End If
        Else
            If poziom - resztaPoziomu > 0 Then
                poziom -= resztaPoziomu
                Button2_nieRes.Text = "Zwiększ poziom trudności >>"
            End If
        End If
        Label3.Text = poziom.ToString
        If liczbyLitery = True Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 10)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Dim ilewierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ilekolumn As Integer = poziom - ((ilewierszy - 1) * 10)
        ' More columns mean a shorter display: the interval is 300 − cols*10 ms, e.g. 270 ms at
        ' level 23.
        Timer2.Interval = 300 - ilekolumn * 10
        Button5_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        ' The reset below hides the pair area, rebuilds the layout for the new level and shows it
        ' again before Timer1 and Timer3 restart; Panel6 is not moved here, so the session bar
        ' carries on from its current position.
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
        ' Input length follows the row count, two characters per row: level 23 allows 6.
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1)
        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Raises the level by one, up to 99, and starts a new list; at 99 the level stays and
    ''' Button2_nieRes shows the limit message. The session bar keeps its position.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If poziom < 99 Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If
        Label3.Text = poziom.ToString
        If liczbyLitery = True Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 10)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Dim ilewierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ilekolumn As Integer = poziom - ((ilewierszy - 1) * 10)
        Timer2.Interval = 300 - ilekolumn * 10
        Button5_nieRes.Enabled = False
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
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1)
        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Repeats the current level with a newly generated list; the session bar keeps running from
    ''' where it is.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If liczbyLitery = True Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 10)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 10)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Button5_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Dim ilewierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ilekolumn As Integer = poziom - ((ilewierszy - 1) * 10)
        Timer2.Interval = 300 - ilekolumn * 10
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
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1)
        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Prepares the next pair after an answer: it clears the TextBox, resets the blink count and
    ''' restarts Timer3, leaving licznik as it is so the following pair comes next. Here the Timer2
    ''' interval is 300 − cols*15, so level 23 gives 255 ms.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""
        timer_migaka_kropki = 0
        Dim ilewierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ilekolumn As Integer = poziom - ((ilewierszy - 1) * 10)
        Timer2.Interval = 300 - ilekolumn * 15
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Enter runs the same scoring path as Button3_nieRes.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                PPW_cwiczenie1_nw.checker(TextBox1_nieRes, poziom, licznik2)
                TextBox1_nieRes.Enabled = False
                Button3_nieRes.Enabled = False
                Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black

                If TextBox1_nieRes.BackColor = Color.Tomato Then
                    niepoprawne += 1
                End If
                If niepoprawne >= 4 Then
                    If pytanieczyzwiekszycPoziom = True Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.Tomato
                        PPW_cwiczenie1_nw.punkty += poziom / 10
                        Timer5.Start()
                    Else
                        Timer4.Start()
                    End If
                Else
                    If pytanieczyzwiekszycPoziom = True Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.YellowGreen
                        Button4_nieRes.Enabled = True
                        Button5_nieRes.Enabled = True
                        PPW_cwiczenie1_nw.punkty += poziom / 10
                    Else
                        Timer4.Start()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Lets the user pick the pair font, with its size capped at 30. The width of Label8_nieRes's
    ''' text in the old font is measured first; afterwards zmiennawielkoscitekstu = width of "B" in
    ''' the new font × rows − that old width, e.g. 20 × 3 − 50 = 10, which feeds the layout before
    ''' the labels get the font. A cancelled dialog keeps FontStandard but still recomputes the
    ''' term.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2_nieRes.Click
        Dim tekst As String
        tekst = Label8_nieRes.Text
        szerokoscTekstu = TextRenderer.MeasureText(tekst, FontStandard)
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            If FontDialog1.Font.Size >= 30 Then
                ' Sizes of 30 or more are rebuilt at 30 with the same family and style.
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                FontStandard = FontDialog1.Font
            Else
                FontStandard = FontDialog1.Font
            End If
        End If
        Dim tekst2 As String
        tekst2 = "B"
        Dim szerokoscobecna As Size
        szerokoscobecna = TextRenderer.MeasureText(tekst2, FontStandard)
        zmiennawielkoscitekstu = (szerokoscobecna.Width * (Math.Floor(poziom / 10) + 1)) - szerokoscTekstu.Width
        SzerokoscWysokows2()
        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard
    End Sub

    ''' <summary>
    ''' Starts a session on the list built by Start: it zeroes the score, puts Panel6 back at X 0 so
    ''' the bar runs its full 120 ticks, disables the font button, resets the list position and
    ''' starts Timer1 and Timer3, and the first pair appears when Timer3's blink ends.
    ''' Button1_nieRes is hidden so it cannot be pressed again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1_nieRes.Click
        Timer1.Stop()
        Timer2.Stop()
        Button1_nieRes.Visible = False
        Button2_nieRes.Enabled = False
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Panel6.Location = New Point(0, 0)
        PPW_cwiczenie1_nw.punkty = 0
        Button5_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        Dim ilewierszy As Integer = Math.Floor((poziom / 10)) + 1
        Dim ilekolumn As Integer = poziom - ((ilewierszy - 1) * 10)
        Timer2.Interval = 300 - ilekolumn * 10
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
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 1)
        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Marks the Enter character as handled so the TextBox does not process it; the answer itself
    ''' is submitted by the KeyDown handler.
    ''' </summary>
    Private Sub TextBox1_nieRes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
        End If
    End Sub
End Class
