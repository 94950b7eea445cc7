' Runs a timed memory exercise on a resizable control: four labels around a blinking dot are
' filled with letters or digits, shown briefly, hidden, and the user types them back. start sets
' the level and the answer kind, and Button5 begins a session by starting Timer1, the session
' clock, and Timer3, the blink. Timer3 then calls generujLiczby, which starts Timer2, whose third
' tick hides the labels and enables input. Each answer from the check button or Enter is graded by
' the helper class's checker, after which Timer4 repeats the trial, Timer5 lowers the level, or
' the user picks next level or repeat. The level poziom drives the display interval, the TextBox
' length limit and the panel widths from SzerokoscWysokows. When Timer1's bar has slid 120 pixels
' the session ends, the score goes to whichever training form is open and is saved through
' Wykresy_postepu_Class, and a result overlay is shown.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D

Public Class cwiczenie_literyNaOkregu

    ''' <summary>
    ''' Holds the exercise state that every handler here shares: punkty, licznik, udana and
    ''' doDziesieciu are reset or read directly, and Wygenaruj and checker fill and grade the four
    ''' labels.
    ''' </summary>
    Dim cwiczenie3_tekstNaOkregu_Class As New cwiczenie3_tekstNaOkregu_Class


    ''' <summary>
    ''' Every formula in this class reads this value; Button2 caps it at 99, and from a positive
    ''' level zmniejszpoziom never takes it down to 0 through its own steps.
    ''' </summary>
    Dim poziom As Integer 'poziom trudności
    ''' <summary>
    ''' Set by start and passed to Wygenaruj on every trial; start also uses it to choose the
    ''' placeholders, A to D when True and 1 to 4 when False.
    ''' </summary>
    Dim rodzaj As Boolean 'rodzaj odp - liczby lub znaki
    ''' <summary>
    ''' At session end this list, data_najwiekszaZBazy and poziommax are passed to na_loadzie before
    ''' na_exicie is called with data_najwiekszaZBazy.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date


    ''' <summary>
    ''' Reads the best stored score and saves the session result, always under the key PPW_Piramidy.
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    'reszta procedur
    Dim Resizer As New Resizer

    'zmianna przechowująca największy poziom
    Dim poziommax As Integer = 0

    'te zmienne do przechowywania ustawien pozycji tekstu
    Dim lewel As Integer

    'do wyswietlania koncowego
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label
    ''' <summary>
    ''' Fills the result panel that createEndPanel builds.
    ''' </summary>
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class


    'do timera 2
    Dim timer_migaka_kropki As Integer = 0
    ''' <summary>
    ''' Blink phase: True means the next Timer3 tick paints the labels black and the dot red. Every
    ''' reset sets it back to True, so each blink sequence starts the same way.
    ''' </summary>
    Dim migawka As Boolean = True
    Dim dodatkowo2 As Integer

    'do przechowania czasu ile byl wyswietlany tekst
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Wrong answers since the last correct one. Once it reaches 4, the next correct answer lowers
    ''' the level instead of offering next or repeat.
    ''' </summary>
    Dim niepoprawne As Integer = 0
    'pomoce
    Public FontStandard As New Font("Arial", 20, FontStyle.Bold)

    'zmmienne ktore przechowuja dodatkowe przesuniecia
    Dim zmiennawielkoscitekstu As Integer = 1
    Dim zmiennaWysokosctekstu As Integer = 0

    ''' <summary>
    ''' Size of Label8's text in the font active before the font dialog opened, so Button1_Click can
    ''' compute how much the new font changes the width.
    ''' </summary>
    Dim szerokoscTekstu As System.Drawing.Size

    ''' <summary>
    ''' Extra width for the dot column: the width of a B in FontStandard times (floor(poziom/20)+1).
    ''' checkMe recomputes it on every layout, so a level change alone is enough to update it.
    ''' </summary>
    Dim dodatkowo As Integer = 0
    'resizer'
    Private _lastParent As Control
    ''' <summary>
    ''' Handles this control's own Resize and also, through the handler added in ParentChanged, the
    ''' parent's Resize, so the control keeps filling the parent's client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    'this resize the control to its parent client width
    Private Sub resizeToParentWidth()
        ' Without a parent there is nothing to size against, so sizing waits until ParentChanged
        ' supplies one.
        If (Me.Parent Is Nothing = False) Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        ' Moves the Resize subscription to the new parent, removing it from the old one first so
        ' that a control moved between parents stops following the former one.
        If (Me._lastParent Is Nothing = False) Then
            RemoveHandler Me._lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        ' Remembered before subscribing so that the next parent change can unsubscribe from
        ' exactly this parent.
        Me._lastParent = Me.Parent
        If (Me.Parent Is Nothing = False) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    '
    Private Sub cwiczenie_literyNaOkregu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scales down only when the control is smaller than the 1100 x 680 design size; a larger
        ' control keeps its layout and only Panel7 is centered below.
        If Me.Width < 1100 Or Me.Height < 680 Then
            'zmiana rozmiaru sterujacego
            'get smaller ratio
            Dim ratio As Double
            ' When both sides are short the smaller ratio is used, e.g. 880 x 510 gives 0.8 against
            ' 0.75, so 0.75. When only one side is short, that side's ratio is used.
            If (Me.Width < 1100 And Me.Height < 680) Then
                If ((Me.Width / 1100) <= (Me.Height / 680)) Then
                    ratio = (Me.Width / 1100)
                Else
                    ratio = (Me.Height / 680)
                End If
            Else
                If Me.Width < 1100 Then
                    ratio = (Me.Width / 1100)
                Else
                    ratio = (Me.Height / 680)
                End If
            End If
            ' Controls are collected first and then scaled with the same ratio on both axes, so
            ' their proportions are kept.
            Me.Resizer.FindAllControls(Me)
            Me.Resizer.ResizeAllControlsproc(Me, ratio, ratio, False)

            ' After scaling, the bottom row is placed again: Panel2 at the bottom-left with a 5 px
            ' margin, Panel4 just to its right, and Panel1 at the bottom-right, all on Panel2's
            ' row.
            Panel2.Location = New Point(5, Me.Height - Panel2.Height - 5)
            Panel5.Location = New Point(2, 2)
            Panel4.Location = New Point(10 + Panel2.Width, Panel2.Location.Y)
            Panel1.Location = New Point(Me.Width - 5 - Panel1.Width, Panel2.Location.Y)
        End If
        ' Lets pending layout and paint messages run so the sizes read below are current.
        Application.DoEvents()
        ' Centers Panel7 horizontally and in the space above Panel2. For example, a width of 1100
        ' with a 711-wide Panel7 gives X = 194, because CInt rounds 194.5 to the even 194.
        Panel7_nieRes.Location = New Point(CInt((Me.Width - Panel7_nieRes.Width) / 2), CInt((Panel2.Location.Y - Panel7_nieRes.Height) / 2))
        'umieszczenie sterującego w pionie i poziomie'


        Panel3_nieRes.Visible = True

    End Sub

    ''' <summary>
    ''' Begins a session: it resets the score and counter, locks the font, next and repeat buttons,
    ''' and starts both Timer1, whose bar ends the session, and Timer3, whose blink leads into the
    ''' first trial.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5_nieRes.Click
        'tu wystartuj ćwiczenie'
        'ustaw licznik na 0'
        'wyzeruj punkty'
        'dodatkowe punkty wyzerowane i licznik
        cwiczenie3_tekstNaOkregu_Class.punkty = 0
        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        'oraz ukryj start
        Button5_nieRes.Visible = False
        ' Button1, which opens the font dialog, stays disabled from here on, because nothing in
        ' this class enables it again.
        Button1_nieRes.Enabled = False

        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        'oraz wyzeruj timera'
        Timer3.Stop()
        'ustaw szybkość timera w wielkości'

        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)
        'czyszcze wszystko przed startem'

        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        'czyszczenie kropki'
        timer_migaka_kropki = 0
        ' Panel8 is the session clock bar; putting it back at X = 0 gives Timer1 its full 120
        ' one-pixel steps.
        Panel8.Location = New Point(0, 0)
        ' Panel9 returns to its starting color, the same one every trial reset uses.
        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        migawka = True

        'wstaw startowe liczby
        Label3.Text = poziom.ToString
        ' The four labels show black dashes until Timer3 finishes blinking and Wygenaruj fills
        ' them.
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"

        'limit wpisywania liczby w textbox'
        TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 1)) + (2 * (Math.Floor(poziom / 20) + 1))

        ' The input limit set above is 2*(floor(poziom/10)+1) + 2*(floor(poziom/20)+1) characters;
        ' level 23, for example, gives 2*3 + 2*2 = 10. SzerokoscWysokows then sizes the panels for
        ' the same level while they are hidden.
        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True

        ' Timer1 is started only here, so the session clock keeps running through level changes,
        ' retries and repeats.
        Timer1.Start()
        Timer3.Start()

        'the end '


    End Sub
    ''' <summary>
    ''' Called before the session starts: it stores the level, sizes the panels for that level, and
    ''' shows the placeholders that match the answer kind. The level must be set before
    ''' SzerokoscWysokows runs, because every width there depends on it.
    ''' </summary>
    Public Sub start(ByVal pz As Integer, ByVal rodz As Integer)

        poziom = pz
        'rozmiar kontrolek i okna
        SzerokoscWysokows()
        ' The Integer is tested as a Boolean, so 0 is False and any other value is True.
        If rodz Then
            rodzaj = True
        Else
            rodzaj = False
        End If

        cwiczenie3_tekstNaOkregu_Class.doDziesieciu = 0
        If rodzaj Then
            Label7_nieRes.Text = "A"
            Label6_nieRes.Text = "B"
            Label8_nieRes.Text = "C"
            Label13_nieRes.Text = "D"
        Else
            Label7_nieRes.Text = "1"
            Label6_nieRes.Text = "2"
            Label8_nieRes.Text = "3"
            Label13_nieRes.Text = "4"
        End If



    End Sub


    ''' <summary>
    ''' Session clock: each tick slides Panel8 one pixel left, so a session lasts 120 ticks of
    ''' Timer1's interval. At -120 every timer stops, the level is added to the score once more, and
    ''' the result is reported.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim po As New Point
        po = Panel8.Location
        po.X -= 1
        Panel8.Location = po
        If po.X <= -120 Then
            Timer1.Stop()
            Timer2.Stop()
            Timer2_ttik = 0
            Timer3.Stop()
            Timer4.Stop()
            Timer5.Stop()
            TextBox1_nieRes.Enabled = False
            ' One final bonus of the current level is added before the score is reported.
            cwiczenie3_tekstNaOkregu_Class.punkty += poziom
            Button2_nieRes.Enabled = False
            Button4_nieRes.Enabled = False
            ' Only the first open host form is updated, checked in this order: losowe_treningi,
            ' then dzien14 through dzien20. The branches are identical apart from the form.
            If (Application.OpenForms.OfType(Of Main_program.losowe_treningi).Any) Then

                ' A positive score is added to the host's total and point list and then saved;
                ' otherwise only a 0 entry is recorded and nothing is saved.
                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.losowe_treningi.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.losowe_treningi.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.losowe_treningi.Label3.Text = Main_program.losowe_treningi.punkty_suma

                    ' The best stored score is read before na_exicie saves this session, and
                    ' na_loadzie is called first with the date list and level fields that
                    ' na_exicie then uses.
                    Main_program.losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))

                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    ' Even without points, the host still receives the stored best and a 0, so
                    ' both of its lists gain one entry either way.
                    Main_program.losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.losowe_treningi.punkty_suma += 0
                    Main_program.losowe_treningi.Label3.Text = Main_program.losowe_treningi.punkty_suma
                    Main_program.losowe_treningi.ListaPunktow.Add(0)
                End If

                ' Re-enables the host's PictureBox2 and gives it the nastepnecwi_nm image,
                ' stretched to fit.
                Main_program.losowe_treningi.PictureBox2.Enabled = True

                Main_program.losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien14).Any) Then

                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien14.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien14.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien14.Label3.Text = Main_program.dzien14.punkty_suma

                    Main_program.dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    Main_program.dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien14.punkty_suma += 0
                    Main_program.dzien14.Label3.Text = Main_program.dzien14.punkty_suma
                    Main_program.dzien14.ListaPunktow.Add(0)
                End If

                Main_program.dzien14.PictureBox2.Enabled = True

                Main_program.dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage


            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien15).Any) Then


                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien15.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien15.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien15.Label3.Text = Main_program.dzien15.punkty_suma

                    Main_program.dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)

                Else
                    Main_program.dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien15.punkty_suma += 0
                    Main_program.dzien15.Label3.Text = Main_program.dzien15.punkty_suma
                    Main_program.dzien15.ListaPunktow.Add(0)
                End If

                Main_program.dzien15.PictureBox2.Enabled = True

                Main_program.dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien16).Any) Then

                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien16.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien16.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien16.Label3.Text = Main_program.dzien16.punkty_suma

                    Main_program.dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    Main_program.dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien16.punkty_suma += 0
                    Main_program.dzien16.Label3.Text = Main_program.dzien16.punkty_suma
                    Main_program.dzien16.ListaPunktow.Add(0)
                End If
                Main_program.dzien16.PictureBox2.Enabled = True
                Main_program.dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien17).Any) Then

                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien17.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien17.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien17.Label3.Text = Main_program.dzien17.punkty_suma

                    Main_program.dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    Main_program.dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien17.punkty_suma += 0
                    Main_program.dzien17.Label3.Text = Main_program.dzien17.punkty_suma
                    Main_program.dzien17.ListaPunktow.Add(0)
                End If
                Main_program.dzien17.PictureBox2.Enabled = True
                Main_program.dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien18).Any) Then

                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien18.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien18.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien18.Label3.Text = Main_program.dzien18.punkty_suma

                    Main_program.dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    Main_program.dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien18.punkty_suma += 0
                    Main_program.dzien18.Label3.Text = Main_program.dzien18.punkty_suma
                    Main_program.dzien18.ListaPunktow.Add(0)
                End If
                Main_program.dzien18.PictureBox2.Enabled = True
                Main_program.dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien19).Any) Then

                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien19.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien19.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien19.Label3.Text = Main_program.dzien19.punkty_suma

                    Main_program.dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    Main_program.dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien19.punkty_suma += 0
                    Main_program.dzien19.Label3.Text = Main_program.dzien19.punkty_suma
                    Main_program.dzien19.ListaPunktow.Add(0)
                End If
                Main_program.dzien19.PictureBox2.Enabled = True
                Main_program.dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf (Application.OpenForms.OfType(Of Main_program.dzien20).Any) Then

                If cwiczenie3_tekstNaOkregu_Class.punkty > 0 Then
                    Main_program.dzien20.punkty_suma += cwiczenie3_tekstNaOkregu_Class.punkty
                    Main_program.dzien20.ListaPunktow.Add(cwiczenie3_tekstNaOkregu_Class.punkty)

                    Main_program.dzien20.Label3.Text = Main_program.dzien20.punkty_suma

                    Main_program.dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie3_tekstNaOkregu_Class.punkty, data_najwiekszaZBazy, "PPW_Piramidy", poziom)


                Else
                    Main_program.dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Piramidy"))
                    Main_program.dzien20.punkty_suma += 0
                    Main_program.dzien20.Label3.Text = Main_program.dzien20.punkty_suma
                    Main_program.dzien20.ListaPunktow.Add(0)
                End If
                Main_program.dzien20.PictureBox2.Enabled = True
                Main_program.dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
                Main_program.dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If


            ' The overlay is built only after the host form is updated; Panel3 is disabled and the
            ' clock bar reset so nothing can continue underneath.
            createEndPanel()
            Panel3_nieRes.Enabled = False
            Panel8.Location = New Point(0, 0)

        End If

    End Sub
    ''' <summary>
    ''' Covers the whole control with a translucent black panel and centers a 276 x 382 result panel
    ''' on it, which DzienneCwiczenia_class fills with the score.
    ''' </summary>
    Private Sub createEndPanel()
        ' Panel1 is also disabled, on top of being covered by the overlay.
        Panel1.Enabled = False
        Dim tmplocation As Point
        Dim pan As New Panel
        With pan
            .Dock = DockStyle.Fill
            ' An alpha of 100 out of 255 leaves the exercise faintly visible under the overlay.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(pan)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Centered using the overlay's docked size; an 1100 x 680 overlay, for example, places
            ' it at (412, 149).
            .Location = New Point((pan.Width - 276) / 2, (pan.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)

        End With
        pan.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(cwiczenie3_tekstNaOkregu_Class.punkty, panel_odpowiedzi2, "PPW_Piramidy")

        ' Brought to the front so it lies above every existing control.
        pan.BringToFront()
    End Sub
    'timer ktory obsluguje migajaca kropeczke'
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' The counter runs from 0 to 6 over seven blink ticks; the eighth tick stops the blink,
        ' leaves the labels black and the dot red, and then fills the labels.
        If timer_migaka_kropki >= 7 Then
            Timer3.Stop()
            Label7_nieRes.ForeColor = Color.Black
            Label6_nieRes.ForeColor = Color.Black
            Label8_nieRes.ForeColor = Color.Black
            Label13_nieRes.ForeColor = Color.Black

            Label5_nieRes.ForeColor = Color.Red
            generujLiczby()
        Else
            ' Alternates two states. Because migawka starts True, ticks 0, 2, 4 and 6 give black
            ' labels and a red dot, while ticks 1, 3 and 5 give red labels and a green dot.
            If migawka Then
                Label7_nieRes.ForeColor = Color.Black
                Label6_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black
                Label13_nieRes.ForeColor = Color.Black
                Label5_nieRes.ForeColor = Color.Red
                migawka = False
            Else

                Label5_nieRes.ForeColor = Color.Green
                Label7_nieRes.ForeColor = Color.Red
                Label6_nieRes.ForeColor = Color.Red
                Label8_nieRes.ForeColor = Color.Red
                Label13_nieRes.ForeColor = Color.Red
                migawka = True
            End If
            timer_migaka_kropki += 1
        End If
    End Sub
    ''' <summary>
    ''' Sizes Panel7 (outer) and Panel3 (inner) from the level and the font. With k1 =
    ''' floor(poziom/10)+1, the needed width is 300 + 5*k1 + 2*k1*zmiennawielkoscitekstu +
    ''' 15*(poziom-10*(k1-1))*ceil(k1/3) + dodatkowo.
    ''' </summary>
    Private Sub SzerokoscWysokows()
        ' checkMe has to run first so that dodatkowo matches the current level and font before any
        ' width is computed.
        checkMe()
        checkMe2()

        Dim szerokosc As Integer = Me.Width
        ' Math.Floor returns a Double, which is narrowed into the Integer k1.
        Dim k1 As Integer = Math.Floor((poziom / 10) + 1)


        ' There are three cases. If the needed width exceeds the control, both panels are clamped
        ' to it. If it plus 20 is under 711, Panel7 stays at 711. Otherwise Panel7 is the needed
        ' width plus 40. For level 5 with the default font factor and dodatkowo 30: 300 + 5 + 2 +
        ' 75 + 30 = 412, and 432 < 711, so Panel7 = 711 and Panel3 = 412.
        If (300 + ((k1 * 5) + (k1 * zmiennawielkoscitekstu * 2)) + (((poziom - ((k1 - 1) * 10)) * 15) * Math.Ceiling(k1 / 3))) + dodatkowo > szerokosc Then
            Panel7_nieRes.Width = szerokosc - 10
            Panel3_nieRes.Width = szerokosc - 50
        Else
            If ((300 + ((k1 * 5) + (k1 * zmiennawielkoscitekstu * 2)) + (((poziom - ((k1 - 1) * 10)) * 15) * Math.Ceiling(k1 / 3)) + 20) + dodatkowo) < 711 Then
                Panel7_nieRes.Width = 711
                Panel3_nieRes.Width = CInt((300 + ((k1 * 5) + (k1 * zmiennawielkoscitekstu * 2)) + (((poziom - ((k1 - 1) * 10)) * 15) * Math.Ceiling(k1 / 3))) + dodatkowo)
            Else
                Panel7_nieRes.Width = CInt((300 + ((k1 * 5) + (k1 * zmiennawielkoscitekstu * 2)) + (((poziom - ((k1 - 1) * 10)) * 15) * Math.Ceiling(k1 / 3)) + 40) + dodatkowo)
                Panel3_nieRes.Width = CInt((300 + ((k1 * 5) + (k1 * zmiennawielkoscitekstu * 2)) + (((poziom - ((k1 - 1) * 10)) * 15) * Math.Ceiling(k1 / 3))) + dodatkowo)
            End If
        End If

        ' Panel3 is centered inside Panel7; for example, (711 - 412) / 2 = 149.5, which CInt
        ' rounds to the even 150.
        Panel3_nieRes.Location = New Point(CInt((Panel7_nieRes.Width - Panel3_nieRes.Width) / 2), Panel3_nieRes.Location.Y)
        ' The left and right panels each take half of Panel3's width minus the dot column, and the
        ' top and bottom panels take the dot column's width, so the two side widths plus dodatkowo
        ' add up to Panel3's width.
        prawo_nieRes.Size = New Size(CInt((Panel3_nieRes.Width - dodatkowo) / 2), prawo_nieRes.Size.Height)
        lewo_nieRes.Size = New Size(CInt((Panel3_nieRes.Width - dodatkowo) / 2), lewo_nieRes.Size.Height)
        dol_nieRes.Size = New Size(dodatkowo, CInt((Panel3_nieRes.Height / 2) - 12))
        gora_nieRes.Size = New Size(dodatkowo, CInt((Panel3_nieRes.Height / 2) - 10))

        ' Centered in the whole control, unlike Load, which centers Panel7 in the space above
        ' Panel2.
        Panel7_nieRes.Location = New Point(CInt((Me.Width - Panel7_nieRes.Width) / 2), CInt((Me.Height - Panel7_nieRes.Height) / 2))

    End Sub
    Private Sub checkMe2()
        Dim testTx As String = "B"
        Dim timerSize2 As System.Drawing.Size = TextRenderer.MeasureText(testTx, FontStandard)
        dodatkowo2 = timerSize2.Width * (Math.Floor(poziom / 10) + 1)
    End Sub
    ' ustawia liczby na 1, 2, 3, 4'
    Private Sub generujLiczby()
        'ustaw liczby na 1, 2, 3, 4 ;lub word na w, g, l, p'
        cwiczenie3_tekstNaOkregu_Class.Wygenaruj(Label7_nieRes, Label8_nieRes, Label6_nieRes, Label13_nieRes, rodzaj, poziom)
        ' Timer2 starts only after the labels are filled, so the display time counts from the
        ' moment the content appears.
        Timer2.Start()
    End Sub
    'Timer2 i zaslonie tekstu
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        ' The content stays visible for three ticks; at level 23, with a 555 ms interval, that is
        ' about 1.7 s. The counter is zeroed so the next trial also gets three ticks.
        If Timer2_ttik = 3 Then
            Timer2.Stop()
            zaslon()
            Timer2_ttik = 0
        End If
    End Sub
    Private Sub zaslon()
        ' Hides the content by turning the labels white and gives focus to the answer box, which
        ' is enabled only now so that nothing can be typed while the content is visible.
        TextBox1_nieRes.Enabled = True
        Button3_nieRes.Enabled = True
        Label7_nieRes.ForeColor = Color.White
        Label8_nieRes.ForeColor = Color.White
        Label13_nieRes.ForeColor = Color.White
        Label6_nieRes.ForeColor = Color.White
        TextBox1_nieRes.Select()
        TextBox1_nieRes.Focus()
    End Sub


    'przycisk sprawdz ktory sprawdza czy sie zgadza z tym co obliczono 
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3_nieRes.Click
        ' checker grades the answer, and the code below reads the outcome from the TextBox turning
        ' Tomato and from udana. TextBox1_KeyDown repeats these same steps for Enter, so the two
        ' must be changed together.
        cwiczenie3_tekstNaOkregu_Class.checker(TextBox1_nieRes, poziom)
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False   'ta funkcja dla textboxa i przycisku potwierdz
        ' Label14 is updated before the level bonus below is added.
        Label14.Text = cwiczenie3_tekstNaOkregu_Class.punkty.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        'chcemy aby nastepny timer ruszyl dopiero po okresonej ilosci czasu'


        If TextBox1_nieRes.BackColor = Color.Tomato Then
            ' Counts a wrong answer; only a correct answer clears this counter.
            niepoprawne += 1
        End If


        ' After 4 or more misses, a correct answer still earns the level points but shows Tomato,
        ' and Timer5 then lowers the level. A wrong answer always goes to Timer4 for a new trial
        ' at the same level.
        If niepoprawne >= 4 Then
            If cwiczenie3_tekstNaOkregu_Class.udana Then
                niepoprawne = 0
                cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                Panel9_nieRes.BackColor = Color.Tomato
                Timer5.Start()
            Else
                Timer4.Start()
            End If

        Else
            ' Normal success: the panel turns YellowGreen and the user chooses the next level
            ' (Button2) or a repeat (Button4). No timer is started, so the exercise waits for that
            ' choice.
            If cwiczenie3_tekstNaOkregu_Class.udana Then
                niepoprawne = 0
                cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                Panel9_nieRes.BackColor = Color.YellowGreen
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True
            Else
                Timer4.Start()
            End If
        End If
    End Sub
    'zmniejsz poziom'
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        ' Stopped on its first tick, so the Tomato feedback is visible for one interval before the
        ' level drops.
        Timer5.Stop()
        zmniejszpoziom()
    End Sub
    ''' <summary>
    ''' Lowers the level and starts a new trial. Timer1 is left alone, so the session clock keeps
    ''' running.
    ''' </summary>
    Private Sub zmniejszpoziom()
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Timer3.Stop()
        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)

        ' Display tick length: 600 ms minus 15 ms per unit of the level's last digit. Level 23
        ' gives 600 - 3*15 = 555 and level 10 gives 600. It is computed again below once poziom
        ' has changed.
        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)
        'czyszcze wszystko przed startem'
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        'czyszczenie kropki
        timer_migaka_kropki = 0
        cwiczenie3_tekstNaOkregu_Class.udana = False
        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        migawka = True

        ' Drops to the multiple of 5 below, or by one when already on a multiple: 23 goes to 20,
        ' 20 to 19, 5 to 4. A step that would reach 0, as from 3, is skipped and the level stays
        ' the same.
        Dim k3 As Integer = poziom Mod 5
        If k3 = 0 Then
            If (poziom - 1) <> 0 Then
                poziom -= 1
                ' Restores Button2's label, which Button2_Click replaces at level 99.
                Button2_nieRes.Text = "Zwiększ poziom trudności >>"
            End If
        Else
            If (poziom - k3) <> 0 Then
                poziom -= k3

                Button2_nieRes.Text = "Zwiększ poziom trudności >>"
            End If
        End If
        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)

        'wstaw startowe liczby
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        'limit wpisywania liczby w textbox'
        TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 1)) + (2 * (Math.Floor(poziom / 20) + 1))

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True

        ' Only Timer3 is restarted; its blink leads into a fresh Wygenaruj call.
        Timer3.Start()


    End Sub
    '
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ' Retry after a wrong answer: clears the box and its red color, then resets and restarts
        ' the blink at the same level, without touching the score or Panel9.
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""
        timer_migaka_kropki = 0
        migawka = True
        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)
        Timer3.Start()


    End Sub
    'przycisk zwieksza poziom' + bez zmiany calego ustawianioa(bez kontroli nadmiernego rozmiarów liczb itp'
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2_nieRes.Click
        ' Moves to the next level and starts a trial, clearing udana and licznik in the helper
        ' just as zmniejszpoziom does.
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Timer3.Stop()
        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)
        'czyszcze wszystko przed startem'
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        'czyszczenie kropki
        timer_migaka_kropki = 0
        cwiczenie3_tekstNaOkregu_Class.udana = False
        cwiczenie3_tekstNaOkregu_Class.licznik = 0

        migawka = True
        ' The cap is checked before adding, so 98 becomes 99 with no message, and only a click at
        ' 99 shows the message.
        If poziom < 99 Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"

        End If
        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)
        'wstaw startowe liczby
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        'limit wpisywania liczby w textbox'
        TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 1)) + (2 * (Math.Floor(poziom / 20) + 1))

        SzerokoscWysokows()
        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer3.Start()





    End Sub
    'przycist powtaz ten sam poziom'
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4_nieRes.Click

        ' Repeats the same level with the same reset as Button2 but leaves poziom unchanged; the
        ' panel sizes are still recomputed.
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Timer3.Stop()
        Panel9_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Timer2.Interval = 600 - ((poziom - ((Math.Floor(poziom / 10) + 1) - 1) * 10) * 15)
        'czyszcze wszystko przed startem'
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Panel3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        'czyszczenie kropki
        timer_migaka_kropki = 0
        migawka = True
        'wstaw startowe liczby
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label13_nieRes.ForeColor = Color.Black
        Label6_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label13_nieRes.Text = "-"
        Label6_nieRes.Text = "-"
        cwiczenie3_tekstNaOkregu_Class.udana = False
        cwiczenie3_tekstNaOkregu_Class.licznik = 0
        'limit wpisywania liczby w textbox'
        TextBox1_nieRes.MaxLength = (2 * (Math.Floor(poziom / 10) + 1)) + (2 * (Math.Floor(poziom / 20) + 1))

        SzerokoscWysokows()

        Panel3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer3.Start()
    End Sub


    '----komponenty do zmiany czcionki po lewej stronie--'
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1_nieRes.Click
        'przychowam szerokosc i wysokosc tesktu przed zmiana czcionki
        Dim testTx As String = Label8_nieRes.Text
        ' Measured with the font in use before the dialog, so it can be compared with the new font
        ' below.
        szerokoscTekstu = TextRenderer.MeasureText(testTx, FontStandard)
        FontDialog1.Font = FontStandard
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' A size of 30 or more is replaced by exactly 30, keeping the chosen family and style.
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                FontStandard = FontDialog1.Font
            Else
                FontStandard = FontDialog1.Font
            End If
        End If

        Dim testTx2 As String = "B"
        Dim timerSize2 As System.Drawing.Size = TextRenderer.MeasureText(testTx2, FontStandard)
        ' zmiennawielkoscitekstu becomes the new B width times the per-level count minus the old
        ' text width, which widens or narrows the panels in SzerokoscWysokows. The height
        ' difference is stored in zmiennaWysokosctekstu.
        zmiennawielkoscitekstu = (timerSize2.Width * (Math.Floor(poziom / 10) + 1)) - szerokoscTekstu.Width
        zmiennaWysokosctekstu = timerSize2.Height - szerokoscTekstu.Height


        ' Same formula as checkMe, which SzerokoscWysokows runs again on the next line anyway.
        dodatkowo = timerSize2.Width * (Math.Floor(poziom / 20) + 1)
        SzerokoscWysokows()

        ' The labels get the new font only after the panels have been resized for it.
        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard
        Label6_nieRes.Font = FontStandard
        Label13_nieRes.Font = FontStandard
    End Sub
    ''' <summary>
    ''' The factor is 1 below level 20, 2 from 20 to 39, and 3 from 40 to 59, so the dot column
    ''' widens in steps of one B width.
    ''' </summary>
    Private Sub checkMe()
        Dim testTx As String = "B"
        Dim timerSize2 As System.Drawing.Size = TextRenderer.MeasureText(testTx, FontStandard)
        dodatkowo = timerSize2.Width * (Math.Floor(poziom / 20) + 1)
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown
        ' Enter submits the answer exactly as Button3 does; every other key is left to the
        ' TextBox.
        Select Case e.KeyCode


            Case Keys.Enter

                cwiczenie3_tekstNaOkregu_Class.checker(TextBox1_nieRes, poziom)
                TextBox1_nieRes.Enabled = False
                Button3_nieRes.Enabled = False   'ta funkcja dla textboxa i przycisku potwierdz
                Label14.Text = cwiczenie3_tekstNaOkregu_Class.punkty.ToString
                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black
                Label13_nieRes.ForeColor = Color.Black
                Label6_nieRes.ForeColor = Color.Black
                'chcemy aby nastepny timer ruszyl dopiero po okresonej ilosci czasu'


                If TextBox1_nieRes.BackColor = Color.Tomato Then
                    niepoprawne += 1
                End If


                If niepoprawne >= 4 Then
                    If cwiczenie3_tekstNaOkregu_Class.udana Then
                        niepoprawne = 0
                        cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                        Panel9_nieRes.BackColor = Color.Tomato
                        Timer5.Start()
                    Else
                        Timer4.Start()
                    End If

                Else
                    If cwiczenie3_tekstNaOkregu_Class.udana Then
                        niepoprawne = 0
                        cwiczenie3_tekstNaOkregu_Class.punkty += poziom
                        Panel9_nieRes.BackColor = Color.YellowGreen
                        Button4_nieRes.Enabled = True
                        Button2_nieRes.Enabled = True
                    Else
                        Timer4.Start()
                    End If
                End If


            Case Else
                Exit Select
        End Select
    End Sub
    Private Sub TextBox1_nieRes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        ' Marks the Enter character as handled so the TextBox does not act on it; the answer
        ' itself is processed in KeyDown.
        If e.KeyChar = CType(ChrW(13), Char) Then
            e.Handled = True
        End If
    End Sub
End Class
