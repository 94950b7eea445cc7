' Runs a timed exercise that flashes pairs of words from LiniaTrzySlowa_nm and asks the user to
' type an answer for each pair. Button5 starts a session. Timer3 then blinks the labels, and
' generujLiczby shows the next pair. Timer2 hides the pair after three ticks and opens the text
' box, and Enter or Button3 passes the answer to checker; a Tomato background afterwards counts as
' a wrong answer. After the last pair of a pass the user may repeat or raise the level, or the
' level drops on its own if there were five or more wrong answers, and Timer1 slides Panel6 as a
' countdown that ends the session with a score sent to the open day or training form.
' SzerokoscWysokows recomputes the word panel width from the level and font, and it runs again
' after level or font changes and after each mid-pass answer.
Imports System.Drawing.Text
Imports System.Math
Imports System.Drawing.Drawing2D


Public Class dzien1_zadanie3_nw
    ''' <summary>
    ''' Holds the word lists slowoL and slowoR, the running score punkty and the checker that judges
    ''' answers; generujIloscWierszy rebuilds the lists for a given level.
    ''' </summary>
    Private LiniaTrzySlowa_nm As New LiniaTrzySlowa_nm
    Private slowaLiterowe As Integer
    ''' <summary>
    ''' Current difficulty level; Start maps 0 to 1, zmniejszpoziom never takes it below 1 and
    ''' Button2 stops raising it at 159.
    ''' </summary>
    Private poziom As Integer = 1
    ''' <summary>
    ''' Cycles 1, 2, 3 inside SzerokoscWysokows to pick a gap of 120, 90 or 60 pixels between the
    ''' two words; Button5 resets it to 0 so a session opens with the 120 pixel gap.
    ''' </summary>
    Private trzyWielkosci As Integer
    ''' <summary>
    ''' Font of both word labels and the basis of every text measurement here; Button1 replaces it
    ''' with a font whose size is capped at 30.
    ''' </summary>
    Public FontStandard As New Font("Arial", 24, FontStyle.Bold)
    Private zmiennawielkoscitekstu As Integer = 1
    Dim Resizer As New Resizer


    Private szerokoscTekstu As Size
    ''' <summary>
    ''' Counts Timer3 blink ticks; the pair is shown on the tick that finds it at 7, and Timer4 and
    ''' every restart handler set it back to 0.
    ''' </summary>
    Private timer_migaka_kropki As Integer = 0
    ''' <summary>
    ''' Blink phase: True means the next tick paints the words black and Label5 red, False means it
    ''' paints the words red and Label5 green.
    ''' </summary>
    Private migawka As Boolean = True
    ''' <summary>
    ''' Index of the next pair to show; it wraps to 0 after the last pair of the list.
    ''' </summary>
    Private licznik As Integer
    ''' <summary>
    ''' Index of the pair being answered, given to checker, because licznik has already moved past
    ''' it by the time the answer arrives.
    ''' </summary>
    Private licznik2 As Integer
    ''' <summary>
    ''' Set when the last pair of the list has been shown, so the answer to that pair ends the pass
    ''' and triggers the end-of-pass branch.
    ''' </summary>
    Private pytanieczyzwiekszycPoziom As Boolean

    ''' <summary>
    ''' Counts Timer2 ticks while a pair is visible; the third tick hides it.
    ''' </summary>
    Private Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Summary panel created once per control; createEndPanel sizes it, centres it in the overlay
    ''' and lets DodajTresc fill it.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label

    ''' <summary>
    ''' These three are handed to Wykresy_postepu_Class.na_loadzie, and the date also to na_exicie,
    ''' only when a positive score is saved.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date
    Dim poziommax As Integer = 0
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Wrong answers counted across the current pass; it is reset only when a pass ends, where five
    ''' or more lowers the level.
    ''' </summary>
    Private niepoprawne As Integer = 0

    ''' <summary>
    ''' Handles this control's own Resize and, through the subscription made in ParentChanged, the
    ''' parent's Resize as well.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Keeps the control at the parent's full client size. Setting Width and Height raises this
    ''' control's Resize again, but that nested call assigns the same values, so no further Resize
    ''' follows.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be removed when
    ''' the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one and sizes at once, so the
    ''' control fills a new parent without waiting for that parent to resize.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Me.Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Me.Osiagniecia_Resize
            Me.resizeToParentWidth()
        End If
    End Sub


    ''' <summary>
    ''' Scales down from the 1100 x 680 design size. When both dimensions are short, the smaller
    ''' ratio wins: 880 x 646 gives 0.8 and 0.95, so 0.8.
    ''' </summary>
    Private Sub dzien1_zadanie2_nw_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim scale As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    scale = Me.Width / 1100
                Else
                    scale = Me.Height / 680
                End If
            ElseIf Me.Width < 1100 Then
                scale = (Me.Width / 1100)
            Else
                scale = (Me.Height / 680)
            End If
            ' The same factor is passed for both axes, so scaled controls keep their proportions.
            Me.Resizer.FindAllControls(Me)
            Me.Resizer.ResizeAllControlsproc(Me, scale, scale, False)
            ' After scaling, the bottom panels are pinned 5 px above the bottom edge: Panel4 at
            ' the left, Panel14 just right of it and Panel9 at the right edge; all three take
            ' their Y from Panel4's height.
            Panel4.Location = New System.Drawing.Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New System.Drawing.Point(Panel4.Location.X + Panel4.Width + 5, Me.Height - Panel4.Height - 5)
            Panel9.Location = New System.Drawing.Point(Me.Width - Panel9.Width - 5, Me.Height - Panel4.Height - 5)
            Panel7.Location = New Point(2, 2)

        End If
        ' Lets pending window messages, including layout caused by the scaling, run before the
        ' positions below are read.
        Application.DoEvents()

        ' Centres the game panel horizontally in the parent and vertically in the space above
        ' Panel4. It reads Me.Parent, so the control must already be placed in a parent when it
        ' loads. The "/" results are Doubles that Visual Basic converts to Integer by rounding
        ' half to even.
        Panel1_nieRes.Location = New System.Drawing.Point((Me.Parent.Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height) / 2)
        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard

        ' Gives each word area half of Panel3_nieRes less 10 px; SzerokoscWysokows later resizes
        ' both again, taking 12 px off the right one.
        prawo_nieRes.Size = New System.Drawing.Size(Panel3_nieRes.Width / 2 - 10, prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New System.Drawing.Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)

        Dim stringtext As String
        stringtext = Label8_nieRes.Text
        ' Width of the right-hand word in the standard font; Button1 measures it again before
        ' changing the font.
        szerokoscTekstu = TextRenderer.MeasureText(stringtext, FontStandard)

        Button5_nieRes.Location = New System.Drawing.Point((Panel1_nieRes.Width - Button5_nieRes.Width) / 2, Button5_nieRes.Location.Y)

        Application.DoEvents()

        ' Shows the game panel and sizes it for the current level; Start may call
        ' SzerokoscWysokows again with a different level.
        Panel1_nieRes.Visible = True
        SzerokoscWysokows()

    End Sub

    ''' <summary>
    ''' Lets the caller set the starting level before Button5 starts the session, with 0 treated as
    ''' 1. It only updates the label and layout; the word lists are built when Button5 is clicked.
    ''' </summary>
    Sub Start(lewel As Integer)
        poziom = lewel
        If poziom = 0 Then poziom = 1
        Label3.Text = poziom.ToString
        SzerokoscWysokows()
    End Sub

    ''' <summary>
    ''' Blinks the word labels and Label5 while the counter runs from 0 to 6, so there are seven
    ''' colour toggles. The eighth tick finds 7, stops this timer, leaves the words black and Label5
    ''' red, and calls generujLiczby, which starts Timer2.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        If timer_migaka_kropki >= 7 Then
            Timer3.Stop()
            Label7_nieRes.ForeColor = Color.Black
            Label8_nieRes.ForeColor = Color.Black
            Label5_nieRes.ForeColor = Color.Red
            generujLiczby()
            Exit Sub
        End If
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

    End Sub

    ''' <summary>
    ''' Shows the pair at licznik, records that index in licznik2 for checker, and advances. With
    ''' five pairs, for example, showing index 4 moves licznik to 5, which equals Count, so licznik
    ''' wraps to 0 and the pass is flagged as finished.
    ''' </summary>
    Private Sub generujLiczby()
        Label7_nieRes.Text = LiniaTrzySlowa_nm.slowoL(licznik).ToString
        Label8_nieRes.Text = LiniaTrzySlowa_nm.slowoR(licznik).ToString
        licznik2 = licznik
        licznik += 1
        If licznik = LiniaTrzySlowa_nm.slowoL.Count Then
            pytanieczyzwiekszycPoziom = True
            licznik = 0
        End If
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Computes the width needed for the words as 270 + twice the width of "B" times (3 +
    ''' floor(poziom / 10)) + 10 × (poziom mod 10 + 1). If "B" measures 20 px at level 23, then l =
    ''' 2, m = 3 and szerokosct = 20 × 2 × 5 = 200. The need is 270 + 200 + 40 = 510, which is under
    ''' 711, so only Panel3_nieRes becomes 510.
    ''' </summary>
    Private Sub SzerokoscWysokows()
        ' Holds the control's width, which is the upper limit for the panels.
        Dim wektorwysokosci = Me.Width

        Dim stringtext As String
        stringtext = "B"

        Dim szerokoscLiteraM As Size
        szerokoscLiteraM = TextRenderer.MeasureText(stringtext, FontStandard)

        Dim szerokosct As Integer = szerokoscLiteraM.Width * 2 * (3 + Math.Floor(poziom / 10))


        Dim l As Integer = Math.Floor(poziom / 10)
        Dim m As Integer = poziom - l * 10
        ' Wider than the control: clamp the outer panel to the control width less 10 px and the
        ' inner one to it less 50 px.
        If 270 + szerokosct + 10 * (m + 1) > wektorwysokosci Then

            Panel1_nieRes.Width = wektorwysokosci - 10
            Panel3_nieRes.Width = wektorwysokosci - 50
        Else
            ' Below 711 the outer panel keeps its current width; at 711 or more it grows to the
            ' need plus 40 px so the inner panel fits.
            If 270 + szerokosct + 10 * (m + 1) < 711 Then
                Panel3_nieRes.Width = 270 + szerokosct + 10 * (m + 1)
            Else
                Panel1_nieRes.Width = 270 + szerokosct + 10 * (m + 1) + 40
                Panel3_nieRes.Width = 270 + szerokosct + 10 * (m + 1)
                Panel1_nieRes.Location = New System.Drawing.Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
            End If
        End If
        ' Each call advances the gap cycle, so successive calls give gaps of 120, 90, 60, 120 and
        ' so on; padding is on the outer side of each word label.
        trzyWielkosci += 1
        If trzyWielkosci = 1 Then
            Label8_nieRes.Padding = New Padding(0, 0, 120, 0)
            Label7_nieRes.Padding = New Padding(120, 0, 0, 0)
        ElseIf trzyWielkosci = 2 Then
            Label8_nieRes.Padding = New Padding(0, 0, 90, 0)
            Label7_nieRes.Padding = New Padding(90, 0, 0, 0)
        ElseIf trzyWielkosci = 3 Then
            Label8_nieRes.Padding = New Padding(0, 0, 60, 0)
            Label7_nieRes.Padding = New Padding(60, 0, 0, 0)
            trzyWielkosci = 0
        End If

        ' Re-centres Panel1 in the control and Panel3 inside Panel1 after their widths may have
        ' changed.
        Panel1_nieRes.Location = New System.Drawing.Point((Me.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        Panel3_nieRes.Location = New System.Drawing.Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)


        ' Splits Panel3 into the two word areas; the right one is 2 px narrower than the left.
        prawo_nieRes.Size = New System.Drawing.Size(Panel3_nieRes.Width / 2 - 12, prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New System.Drawing.Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)
    End Sub

    ''' <summary>
    ''' Keeps a pair visible for three Timer2 ticks, then hides it and opens input. The counter is
    ''' reset so the next pair gets the same three ticks.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        If Timer2_ttik = 3 Then
            Timer2.Stop()
            zaslon()
            Timer2_ttik = 0
        End If
    End Sub

    ''' <summary>
    ''' Hides the words by setting their colour to white; their Text stays set. It then enables and
    ''' focuses the text box and Button3 for the answer.
    ''' </summary>
    Private Sub zaslon()
        TextBox1_nieRes.Enabled = True
        Label7_nieRes.ForeColor = Color.White
        Label8_nieRes.ForeColor = Color.White
        TextBox1_nieRes.Select()
        Button3_nieRes.Enabled = True
        TextBox1_nieRes.Focus()
    End Sub

    ''' <summary>
    ''' Moves Panel6 1 px left per tick as the session countdown and ends the session at X = -120,
    ''' which is 120 ticks from the X of 0 it is reset to. Button2, Button4 and zmniejszpoziom call
    ''' Start on this timer while it is running, which does not restart it, so one countdown spans
    ''' all level changes.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim pozycja As New Point()
        pozycja = New Point()
        pozycja = Panel6.Location
        pozycja.X -= 1
        Panel6.Location = pozycja
        If pozycja.X <= -120 Then
            ' Stops every game timer so that no pair, blink or level change can follow the
            ' summary.
            Panel3_nieRes.Enabled = False
            Panel6.Location = New Point(0, 0)
            Timer1.Stop()
            Timer2.Stop()
            Timer3.Stop()
            Timer5.Stop()
            ' The score shown and stored is floored, so half points from poziom / 2 count only in
            ' whole units.
            Label2.Text = Math.Floor(LiniaTrzySlowa_nm.punkty).ToString

            'dotarcie do odpowiedniego dnia
            If Application.OpenForms.OfType(Of dzien1).Any Then
                ' With a positive score, the value MaksymalnaIloscPkt returns is added to
                ' najlepszeWyniki before na_loadzie and na_exicie are called. With a zero score,
                ' the best-result value and a 0 entry are added, and neither na_loadzie nor
                ' na_exicie is called.
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien1.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien1.Label3.Text = dzien1.punkty_suma
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien1.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien1.punkty_suma += 0
                    dzien1.Label3.Text = dzien1.punkty_suma
                    dzien1.ListaPunktow.Add(0)
                End If
                ' Enables the receiving form's PictureBox2 and sets its image, stretched to the
                ' box.
                dzien1.PictureBox2.Enabled = True
                dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien2.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien2.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.ListaPunktow.Add(0)
                End If
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien3.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien3.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien3.punkty_suma += 0
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.ListaPunktow.Add(0)
                End If
                dzien3.PictureBox2.Enabled = True
                dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien4).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien4.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien4.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien4.punkty_suma += 0
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.ListaPunktow.Add(0)
                End If
                dzien4.PictureBox2.Enabled = True
                dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien5).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien5.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien5.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien5.punkty_suma += 0
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.ListaPunktow.Add(0)
                End If
                dzien5.PictureBox2.Enabled = True
                dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien6.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien6.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien6.punkty_suma += 0
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.ListaPunktow.Add(0)
                End If
                dzien6.PictureBox2.Enabled = True
                dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien7).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien7.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien7.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.ListaPunktow.Add(0)
                End If
                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien8.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien8.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien8.punkty_suma += 0
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.ListaPunktow.Add(0)
                End If
                dzien8.PictureBox2.Enabled = True
                dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien9.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien9.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.ListaPunktow.Add(0)
                End If
                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    dzien10.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    dzien10.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                Else
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    dzien10.punkty_suma += 0
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.ListaPunktow.Add(0)
                End If
                dzien10.PictureBox2.Enabled = True
                dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                If Math.Floor(LiniaTrzySlowa_nm.punkty) > 0 Then 'gdy ktorykolwiek
                    ' In this branch the score is added to ListaPunktow before Label3 is updated;
                    ' the resulting state matches the other branches.
                    losowe_treningi.punkty_suma += Math.Floor(LiniaTrzySlowa_nm.punkty)
                    losowe_treningi.ListaPunktow.Add(Math.Floor(LiniaTrzySlowa_nm.punkty))
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(LiniaTrzySlowa_nm.punkty), data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)
                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            ' Runs after the results are recorded, so DodajTresc sees the same floored score.
            createEndPanel()

        End If

    End Sub

    ''' <summary>
    ''' Covers the control with a black panel at alpha 100 of 255 docked to fill it, disables the
    ''' game panel beneath, and centres the 276 × 382 summary panel in the overlay. DodajTresc fills
    ''' it for the floored score, and BringToFront puts the overlay above the other controls.
    ''' </summary>
    Private Sub createEndPanel()
        Panel1_nieRes.Enabled = False
        Dim newPaneliModal As New Panel
        With newPaneliModal
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(newPaneliModal)
        'tworzenie panelu
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((newPaneliModal.Width - 276) / 2, (newPaneliModal.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        newPaneliModal.Controls.Add(panel_odpowiedzi2)
        DzienneCwiczenia_class.DodajTresc(Math.Floor(LiniaTrzySlowa_nm.punkty), panel_odpowiedzi2, "PPW_SlowaRoz") 'wywolujemy funkcje do dodania tresci
        newPaneliModal.BringToFront()

    End Sub

    ''' <summary>
    ''' Judges the answer for the pair in licznik2. Mid-pass, Timer4 schedules the next pair and the
    ''' layout is re-run. At the end of a pass with fewer than five wrong answers, the panel turns
    ''' green, half the level is added and Button2 and Button4 are enabled. With five or more, the
    ''' panel turns Tomato, the same bonus is added and Timer5 lowers the level.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3_nieRes.Click
        LiniaTrzySlowa_nm.checker(TextBox1_nieRes, poziom, licznik2)

        TextBox1_nieRes.Enabled = False

        Button3_nieRes.Enabled = False
        Label2.Text = Math.Floor(LiniaTrzySlowa_nm.punkty).ToString
        Label7_nieRes.ForeColor = Color.Black

        Label8_nieRes.ForeColor = Color.Black
        If TextBox1_nieRes.BackColor = Color.Tomato Then
            niepoprawne += 1
        End If

        ' Five or more wrong answers do not interrupt a pass; they only decide what happens when
        ' its last pair is answered.
        If niepoprawne >= 5 Then
            If pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.Tomato
                ' End-of-pass bonus of half the level: level 7 adds 3.5, which shows as 3 after
                ' flooring until another half point arrives.
                LiniaTrzySlowa_nm.punkty += poziom / 2
                licznik = 0
                licznik2 = 0
                ' The level drop waits for one Timer5 tick, leaving the Tomato panel visible until
                ' then.
                Timer5.Start()
            Else
                Timer4.Start()
                SzerokoscWysokows()
            End If
        Else
            If pytanieczyzwiekszycPoziom = True Then
                niepoprawne = 0
                Panel2_nieRes.BackColor = Color.YellowGreen
                LiniaTrzySlowa_nm.punkty += poziom / 2
                licznik = 0
                licznik2 = 0
                ' No timer is started here, so no new pair appears until the user picks Button4
                ' (same level) or Button2 (next level); the Timer1 countdown keeps running
                ' meanwhile.
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True

            Else
                Timer4.Start()
                SzerokoscWysokows()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Single-shot delay: stops itself before lowering the level so the drop happens once.
    ''' </summary>
    Private Sub Timer5_Tick(sender As System.Object, e As System.EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszpoziom()
    End Sub

    ''' <summary>
    ''' Lowers the level by one but not below 1, and restores Button2's caption because a lowered
    ''' level is below the maximum. It then runs the same restart sequence as Button2_Click and
    ''' Button4_Click: a new list, counters cleared, and the play area hidden while it is re-laid
    ''' out.
    ''' </summary>
    Private Sub zmniejszpoziom()
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        ' At level 1 the level stays 1 and the caption is left unchanged.
        If poziom - 1 <> 0 Then
            poziom -= 1
            Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        End If

        Label3.Text = poziom.ToString
        LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()

        TextBox1_nieRes.Enabled = False
        ' The play area stays hidden while SzerokoscWysokows resizes it and is shown again
        ' afterwards.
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

        ' Limits the answer length with the same level factor as the panel width, 2 × (3 +
        ' floor(poziom / 10)) + 1; level 23, for example, allows 11 characters.
        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 3) + 1


        SzerokoscWysokows()


        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True

        ' Timer1 is already running, so the countdown continues; Timer3 begins the blink for the
        ' first pair of the new pass.
        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Raises the level by one up to 159. At 159 the level stays and the caption reports the
    ''' maximum, but a new pass still starts at that level.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        If poziom < 159 Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If

        Label3.Text = poziom.ToString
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

        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 3) + 1

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True

        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Repeats the current level with a freshly generated list and the same restart sequence.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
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

        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 3) + 1

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True


        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Pause after a mid-pass answer: one tick later it clears the box, resets the blink count to 0
    ''' and restarts Timer3 for the next pair.
    ''' </summary>
    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""
        timer_migaka_kropki = 0
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Performs the same steps as Button3_Click on Enter, so a change to one must be made to the
    ''' other.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                LiniaTrzySlowa_nm.checker(TextBox1_nieRes, poziom, licznik2)

                TextBox1_nieRes.Enabled = False

                Button3_nieRes.Enabled = False
                Label2.Text = Math.Floor(LiniaTrzySlowa_nm.punkty).ToString
                Label7_nieRes.ForeColor = Color.Black

                Label8_nieRes.ForeColor = Color.Black
                If TextBox1_nieRes.BackColor = Color.Tomato Then
                    niepoprawne += 1
                End If

                If niepoprawne >= 5 Then
                    If pytanieczyzwiekszycPoziom = True Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.Tomato
                        LiniaTrzySlowa_nm.punkty += poziom / 2
                        licznik = 0
                        licznik2 = 0
                        Timer5.Start()
                    Else
                        Timer4.Start()
                        SzerokoscWysokows()
                    End If
                Else
                    If pytanieczyzwiekszycPoziom = True Then
                        niepoprawne = 0
                        Panel2_nieRes.BackColor = Color.YellowGreen
                        LiniaTrzySlowa_nm.punkty += poziom / 2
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

    ''' <summary>
    ''' Opens a font dialog seeded with Label3's font; a chosen size of 30 or more is replaced by 30
    ''' in the same family and style. SzerokoscWysokows measures with FontStandard, so the new width
    ''' already uses the new font even though the word labels receive it afterwards. The call also
    ''' advances the gap cycle.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1_nieRes.Click

        Dim stringtext As String
        stringtext = Label8_nieRes.Text
        ' Measures the right-hand word in the font in use before the dialog.
        szerokoscTekstu = TextRenderer.MeasureText(stringtext, FontStandard)
        FontDialog1.Font = Label3.Font

        If FontDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                Label3.Font = FontDialog1.Font
                FontStandard = FontDialog1.Font
            Else
                Label3.Font = FontDialog1.Font
                FontStandard = FontDialog1.Font

            End If

        End If

        Dim stringtext2 As String
        stringtext2 = "B"
        Dim szerokoscLiteraM As Size
        szerokoscLiteraM = TextRenderer.MeasureText(stringtext2, FontStandard)
        ' Computed as three widths of "B" in the new font, plus floor(poziom / 10), less the width
        ' measured before the change.
        zmiennawielkoscitekstu = szerokoscLiteraM.Width * 3 + Math.Floor(poziom / 10) - szerokoscTekstu.Width


        SzerokoscWysokows()

        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard

    End Sub

    ''' <summary>
    ''' Starts the session: hides the start button, disables font changes, builds the list for the
    ''' level, and zeroes the score, counters and gap cycle. Timer1 is stopped and started so its
    ''' interval begins afresh, but Panel6 keeps its current position.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5_nieRes.Click
        Timer1.Stop()
        Button5_nieRes.Visible = False
        Button1_nieRes.Enabled = False
        LiniaTrzySlowa_nm.generujIloscWierszy(poziom)
        licznik = 0
        pytanieczyzwiekszycPoziom = False

        ' Makes the first layout of the session use the 120 pixel gap.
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
        migawka = True

        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black

        Label8_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"

        TextBox1_nieRes.MaxLength = 2 * (Math.Floor(poziom / 10) + 3) + 1

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True

        Timer1.Start()
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Marks the Return character as handled so the text box does not process it; the answer itself
    ''' is handled in KeyDown.
    ''' </summary>
    Private Sub TextBox1_nieRes_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then

            e.Handled = True
        End If
    End Sub

End Class
