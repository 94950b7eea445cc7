''' <summary>
''' Runs a timed dice-sum memory exercise inside a host panel. Dice are thrown onto Panel3_nieRes,
''' Timer1 hides them, and the player types their sum into a question panel that createPanel builds.
''' Each answer, given by button or by Enter, changes punkty and the level poziom. refresh_me then
''' throws 2 + poziom dice and restarts Timer1, and this loop continues until Timer2 has slid Panel2
''' 120 pixels left. At that point the score is added to the first open day form or losowe_treningi
''' form, progress data goes to Wykresy_postepu_Class, and createEndPanel covers the control with a
''' result panel. The control also keeps itself sized to its parent's client area and scales its
''' layout on load when the form is smaller than 1100 by 680.
''' </summary>
Public Class dzien1_zadanie6
    ''' <summary>
    ''' The parent whose Resize event is currently hooked. It is kept so that ParentChanged can
    ''' unhook exactly that control when this one is moved or removed. Without it, the old parent
    ''' would keep calling Osiagniecia_Resize and holding a reference to this control.
    ''' </summary>
    Dim _lastParent As Control
    ''' <summary>
    ''' Handles this control's own Resize and also, through the handler added in
    ''' Osiagniecia_ParentChanged, the parent's Resize, so either change makes the control refit the
    ''' parent's client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Fills the parent's client area from the left edge and leaves Top unchanged. For example, a
    ''' parent with a 1080 by 600 client area gives Left 0, Width 1080 and Height 600. Nothing
    ''' happens while the control has no parent.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Not Parent Is Nothing Then
            Left = 0
            Width = Parent.ClientSize.Width
            Height = Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one. The old subscription is
    ''' removed first, so a control that is reparented several times stays hooked only to its
    ''' current parent. RemoveHandler with a delegate to the same method on the same instance
    ''' matches the one added earlier.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If Not _lastParent Is Nothing Then
            RemoveHandler _lastParent.Resize, New EventHandler(AddressOf Osiagniecia_Resize)
        End If

        ' Recorded even when Parent is Nothing, so the next ParentChanged has no stale parent to
        ' unhook.
        _lastParent = Parent

        If Not Parent Is Nothing Then
            AddHandler Parent.Resize, New EventHandler(AddressOf Osiagniecia_Resize)

            ' Sizes the control at once on attach, because the new parent may not raise Resize
            ' again soon.
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Dice helper shared by the whole round. It throws the dice and exposes listaPC for clearing
    ''' them, and it holds suma, the value every typed answer is compared against.
    ''' </summary>
    Dim Kosci_sumowaniewpamieci_class As New Kosci_sumowaniewpamieci_class
    ''' <summary>
    ''' Highest level reached in the current round. start resets it to 1, and a correct answer
    ''' raises it whenever poziom climbs above it. Only the losowe_treningi branch of Timer2_Tick
    ''' passes it to na_exicie; the day branches pass poziom.
    ''' </summary>
    Dim poziomInfo As Integer = 1
    ''' <summary>
    ''' Round score. Each correct answer adds poziom / 4, so the score is fractional: three correct
    ''' answers at level 2 give 1.5. It is rounded for Label7 and the end panel, and converted with
    ''' CInt for ListaPunktow.
    ''' </summary>
    Public punkty As Double
    ''' <summary>
    ''' Current level. It sets both the points per correct answer and the dice count in refresh_me
    ''' (2 + poziom). It rises by one after four correct answers and falls by one on a wrong answer,
    ''' but never below wybranyPoziom.
    ''' </summary>
    Public poziom As Integer
    'Wykresy
    Private wybranyPoziom As Integer
    ''' <summary>
    ''' Progress helper, used only at the end of a round in Timer2_Tick and always with the key
    ''' dzialania_matematyczne_SumowanieKostek.
    ''' </summary>
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' data_najwiekszaZBazy, zapamietywanie_liczb_Daty and poziommax are only handed to na_loadzie;
    ''' data_najwiekszaZBazy is also passed to na_exicie right after. This class never reads them
    ''' itself.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Private poziommax As Integer = 0
    ''' <summary>
    ''' End-of-round result panel. There is one instance per control; it is resized, recentred and
    ''' filled by DzienneCwiczenia_class.DodajTresc each time createEndPanel runs.
    ''' </summary>
    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label
    ''' <summary>
    ''' Used by createEndPanel to fill the result panel with the rounded score for this exercise's
    ''' key.
    ''' </summary>
    Private DzienneCwiczenia_class As New DzienneCwiczenia_class

    ''' <summary>
    ''' Begins a round at level poz. It resets the score, the level tracking and the correct-answer
    ''' counter, and throws the first dice. It also puts Panel2 back at x = 0, so Timer2's 120-step
    ''' countdown starts from full, and starts both timers.
    ''' </summary>
    Public Sub start(poz As Integer)
        Kosci_sumowaniewpamieci_class.generujKostki()
        poziomInfo = 1
        doczterech = 0
        ' Re-enabled because the end of a previous round leaves the dice panel disabled.
        Panel3_nieRes.Enabled = True
        ' The first throw happens before poziom is set and always uses 3 dice. With poz = 1 this
        ' matches the 2 + poziom used later; with poz = 3, later throws use 5 dice.
        Kosci_sumowaniewpamieci_class.rzucKoscmi(Panel3_nieRes, 3)
        poziom = poz
        ' Kept as the floor for poziom: wrong answers can lower the level back to this value but
        ' not below it.
        wybranyPoziom = poz
        Panel2.Location = New Point(0, 0)
        punkty = 0
        ' Timer1 is the memorising delay before the dice are hidden; Timer2 drives the countdown
        ' for the whole round.
        Timer1.Start()
        Timer2.Start()
    End Sub
    ''' <summary>
    ''' Counts correct answers toward the next level. start resets it, so each round begins
    ''' counting from zero.
    ''' </summary>
    Dim doczterech As Integer = 0
    ''' <summary>
    ''' Works as a one-shot timer: it stops itself, clears the Image of every item in listaPC so the
    ''' dice can no longer be seen, and then shows the answer panel. refresh_me starts it again
    ''' after each answer, so each throw gets exactly one memorising delay.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        For i = 0 To Kosci_sumowaniewpamieci_class.listaPC.Count - 1
            Kosci_sumowaniewpamieci_class.listaPC(i).Image = Nothing
        Next
        ' Focus goes to the dice panel first; createPanel then moves it into the answer box.
        Panel3_nieRes.Focus()
        createPanel()
    End Sub
    ''' <summary>
    ''' Countdown for the round: each tick moves Panel2 one pixel left. Starting from x = 0 in
    ''' start, the end branch runs on the 120th tick, when x reaches exactly -120; because the step
    ''' is 1, the equality test cannot be skipped over.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim pozycja As New Point
        ' Point is a structure, so the location is copied, changed and assigned back; assigning to
        ' Panel2.Location.X directly is not allowed in VB.
        pozycja = Panel2.Location
        pozycja.X -= 1
        Panel2.Location = pozycja
        If pozycja.X = -120 Then
            ' The forms are tested in order, dzien1 to dzien30 and then losowe_treningi. Only the
            ' first open type is updated, through its default instance. If none is open, no totals
            ' change, but the end panel is still shown.
            If Application.OpenForms.OfType(Of dzien1).Any Then
                ' In this branch PictureBox2 gets the nastepnecwi_nm image before the score
                ' update; the other branches do the same steps after it.
                dzien1.PictureBox2.Enabled = True
                dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ' Only a positive score is added and sent to the progress helper. A round with no
                ' correct answers still records 0 in ListaPunktow and a best-score entry, but
                ' skips na_loadzie and na_exicie.
                If punkty > 0 Then
                    dzien1.punkty_suma += punkty
                    ' CInt rounds half to even, so a score of 2.5 is listed as 2, while punkty
                    ' itself is added to punkty_suma without that conversion.
                    dzien1.ListaPunktow.Add(CInt(punkty))
                    dzien1.Label3.Text = (dzien1.punkty_suma)
                    ' MaksymalnaIloscPkt is queried before na_exicie receives this round's points,
                    ' so the value stored in najlepszeWyniki is read first.
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    ' na_loadzie runs first; data_najwiekszaZBazy is then passed to na_exicie
                    ' together with this round's points and poziom, the level at the moment the
                    ' round ended.
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    ' Adding 0 leaves the total unchanged; Label3 is still rewritten, so every
                    ' branch ends with the current total on screen.
                    dzien1.punkty_suma += 0
                    dzien1.Label3.Text = (dzien1.punkty_suma)
                    dzien1.ListaPunktow.Add(0)
                End If
            ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
                If punkty > 0 Then
                    dzien2.punkty_suma += punkty
                    dzien2.ListaPunktow.Add(CInt(punkty))
                    dzien2.Label3.Text = (dzien2.punkty_suma)
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = (dzien2.punkty_suma)
                    dzien2.ListaPunktow.Add(0)
                End If
                ' StretchImage scales the nastepnecwi_nm picture to the size of PictureBox2.
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
                If punkty > 0 Then
                    dzien3.punkty_suma += punkty
                    dzien3.ListaPunktow.Add(CInt(punkty))
                    dzien3.Label3.Text = (dzien3.punkty_suma)
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien3.punkty_suma += 0
                    dzien3.Label3.Text = (dzien3.punkty_suma)
                    dzien3.ListaPunktow.Add(0)
                End If
                dzien3.PictureBox2.Enabled = True
                dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien4).Any Then
                If punkty > 0 Then
                    dzien4.punkty_suma += punkty
                    dzien4.ListaPunktow.Add(CInt(punkty))
                    dzien4.Label3.Text = (dzien4.punkty_suma)
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien4.punkty_suma += 0
                    dzien4.Label3.Text = (dzien4.punkty_suma)
                    dzien4.ListaPunktow.Add(0)
                End If
                dzien4.PictureBox2.Enabled = True
                dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien5).Any Then
                If punkty > 0 Then
                    dzien5.punkty_suma += punkty
                    dzien5.ListaPunktow.Add(CInt(punkty))
                    dzien5.Label3.Text = (dzien5.punkty_suma)
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien5.punkty_suma += 0
                    dzien5.Label3.Text = (dzien5.punkty_suma)
                    dzien5.ListaPunktow.Add(0)
                End If
                dzien5.PictureBox2.Enabled = True
                dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
                If punkty > 0 Then
                    dzien6.punkty_suma += punkty
                    dzien6.ListaPunktow.Add(CInt(punkty))
                    dzien6.Label3.Text = (dzien6.punkty_suma)
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien6.punkty_suma += 0
                    dzien6.Label3.Text = (dzien6.punkty_suma)
                    dzien6.ListaPunktow.Add(0)
                End If
                dzien6.PictureBox2.Enabled = True
                dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien7).Any Then
                If punkty > 0 Then
                    dzien7.punkty_suma += punkty
                    dzien7.ListaPunktow.Add(CInt(punkty))
                    dzien7.Label3.Text = (dzien7.punkty_suma)
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = (dzien7.punkty_suma)
                    dzien7.ListaPunktow.Add(0)
                End If
                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
                If punkty > 0 Then
                    dzien8.punkty_suma += punkty
                    dzien8.ListaPunktow.Add(CInt(punkty))
                    dzien8.Label3.Text = (dzien8.punkty_suma)
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien8.punkty_suma += 0
                    dzien8.Label3.Text = (dzien8.punkty_suma)
                    dzien8.ListaPunktow.Add(0)
                End If
                dzien8.PictureBox2.Enabled = True
                dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
                If punkty > 0 Then
                    dzien9.punkty_suma += punkty
                    dzien9.ListaPunktow.Add(CInt(punkty))
                    dzien9.Label3.Text = (dzien9.punkty_suma)
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = (dzien9.punkty_suma)
                    dzien9.ListaPunktow.Add(0)
                End If
                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
                If punkty > 0 Then
                    dzien10.punkty_suma += punkty
                    dzien10.ListaPunktow.Add(CInt(punkty))
                    dzien10.Label3.Text = (dzien10.punkty_suma)
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien10.punkty_suma += 0
                    dzien10.Label3.Text = (dzien10.punkty_suma)
                    dzien10.ListaPunktow.Add(0)
                End If
                dzien10.PictureBox2.Enabled = True
                dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien11).Any Then
                If punkty > 0 Then
                    dzien11.punkty_suma += punkty
                    dzien11.ListaPunktow.Add(CInt(punkty))
                    dzien11.Label3.Text = (dzien11.punkty_suma)
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien11.punkty_suma += 0
                    dzien11.Label3.Text = (dzien11.punkty_suma)
                    dzien11.ListaPunktow.Add(0)
                End If
                dzien11.PictureBox2.Enabled = True
                dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien12).Any Then
                If punkty > 0 Then
                    dzien12.punkty_suma += punkty
                    dzien12.ListaPunktow.Add(CInt(punkty))
                    dzien12.Label3.Text = (dzien12.punkty_suma)
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien12.punkty_suma += 0
                    dzien12.Label3.Text = (dzien12.punkty_suma)
                    dzien12.ListaPunktow.Add(0)
                End If
                dzien12.PictureBox2.Enabled = True
                dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien13).Any Then
                If punkty > 0 Then
                    dzien13.punkty_suma += punkty
                    dzien13.ListaPunktow.Add(CInt(punkty))
                    dzien13.Label3.Text = (dzien13.punkty_suma)
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien13.punkty_suma += 0
                    dzien13.Label3.Text = (dzien13.punkty_suma)
                    dzien13.ListaPunktow.Add(0)
                End If
                dzien13.PictureBox2.Enabled = True
                dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien14).Any Then
                If punkty > 0 Then
                    dzien14.punkty_suma += punkty
                    dzien14.ListaPunktow.Add(CInt(punkty))
                    dzien14.Label3.Text = (dzien14.punkty_suma)
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien14.punkty_suma += 0
                    dzien14.Label3.Text = (dzien14.punkty_suma)
                    dzien14.ListaPunktow.Add(0)
                End If
                dzien14.PictureBox2.Enabled = True
                dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien15).Any Then
                If punkty > 0 Then
                    dzien15.punkty_suma += punkty
                    dzien15.ListaPunktow.Add(CInt(punkty))
                    dzien15.Label3.Text = (dzien15.punkty_suma)
                    dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien15.punkty_suma += 0
                    dzien15.Label3.Text = (dzien15.punkty_suma)
                    dzien15.ListaPunktow.Add(0)
                End If
                dzien15.PictureBox2.Enabled = True
                dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
                If punkty > 0 Then
                    dzien16.punkty_suma += punkty
                    dzien16.ListaPunktow.Add(CInt(punkty))
                    dzien16.Label3.Text = (dzien16.punkty_suma)
                    dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien16.punkty_suma += 0
                    dzien16.Label3.Text = (dzien16.punkty_suma)
                    dzien16.ListaPunktow.Add(0)
                End If
                dzien16.PictureBox2.Enabled = True
                dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                If punkty > 0 Then
                    dzien17.punkty_suma += punkty
                    dzien17.ListaPunktow.Add(CInt(punkty))
                    dzien17.Label3.Text = (dzien17.punkty_suma)
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien17.punkty_suma += 0
                    dzien17.Label3.Text = (dzien17.punkty_suma)
                    dzien17.ListaPunktow.Add(0)
                End If
                dzien17.PictureBox2.Enabled = True
                dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
                If punkty > 0 Then
                    dzien18.punkty_suma += punkty
                    dzien18.ListaPunktow.Add(CInt(punkty))
                    dzien18.Label3.Text = (dzien18.punkty_suma)
                    dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien18.punkty_suma += 0
                    dzien18.Label3.Text = (dzien18.punkty_suma)
                    dzien18.ListaPunktow.Add(0)
                End If
                dzien18.PictureBox2.Enabled = True
                dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                If punkty > 0 Then
                    dzien19.punkty_suma += punkty
                    dzien19.ListaPunktow.Add(CInt(punkty))
                    dzien19.Label3.Text = (dzien19.punkty_suma)
                    dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien19.punkty_suma += 0
                    dzien19.Label3.Text = (dzien19.punkty_suma)
                    dzien19.ListaPunktow.Add(0)
                End If
                dzien19.PictureBox2.Enabled = True
                dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien20).Any Then
                If punkty > 0 Then
                    dzien20.punkty_suma += punkty
                    dzien20.ListaPunktow.Add(CInt(punkty))
                    dzien20.Label3.Text = (dzien20.punkty_suma)
                    dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien20.punkty_suma += 0
                    dzien20.Label3.Text = (dzien20.punkty_suma)
                    dzien20.ListaPunktow.Add(0)
                End If
                dzien20.PictureBox2.Enabled = True
                dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                If punkty > 0 Then
                    dzien21.punkty_suma += punkty
                    dzien21.ListaPunktow.Add(CInt(punkty))
                    dzien21.Label3.Text = (dzien21.punkty_suma)
                    dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien21.punkty_suma += 0
                    dzien21.Label3.Text = (dzien21.punkty_suma)
                    dzien21.ListaPunktow.Add(0)
                End If
                dzien21.PictureBox2.Enabled = True
                dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien22).Any Then
                If punkty > 0 Then
                    dzien22.punkty_suma += punkty
                    dzien22.ListaPunktow.Add(CInt(punkty))
                    dzien22.Label3.Text = (dzien22.punkty_suma)
                    dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien22.punkty_suma += 0
                    dzien22.Label3.Text = (dzien22.punkty_suma)
                    dzien22.ListaPunktow.Add(0)
                End If
                dzien22.PictureBox2.Enabled = True
                dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                If punkty > 0 Then
                    dzien23.punkty_suma += punkty
                    dzien23.ListaPunktow.Add(CInt(punkty))
                    dzien23.Label3.Text = (dzien23.punkty_suma)
                    dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien23.punkty_suma += 0
                    dzien23.Label3.Text = (dzien23.punkty_suma)
                    dzien23.ListaPunktow.Add(0)
                End If
                dzien23.PictureBox2.Enabled = True
                dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien24).Any Then
                If punkty > 0 Then
                    dzien24.punkty_suma += punkty
                    dzien24.ListaPunktow.Add(CInt(punkty))
                    dzien24.Label3.Text = (dzien24.punkty_suma)
                    dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien24.punkty_suma += 0
                    dzien24.Label3.Text = (dzien24.punkty_suma)
                    dzien24.ListaPunktow.Add(0)
                End If
                dzien24.PictureBox2.Enabled = True
                dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                If punkty > 0 Then
                    dzien25.punkty_suma += punkty
                    dzien25.ListaPunktow.Add(CInt(punkty))
                    dzien25.Label3.Text = (dzien25.punkty_suma)
                    dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien25.punkty_suma += 0
                    dzien25.Label3.Text = (dzien25.punkty_suma)
                    dzien25.ListaPunktow.Add(0)
                End If
                dzien25.PictureBox2.Enabled = True
                dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
                If punkty > 0 Then
                    dzien26.punkty_suma += punkty
                    dzien26.ListaPunktow.Add(CInt(punkty))
                    dzien26.Label3.Text = (dzien26.punkty_suma)
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien26.punkty_suma += 0
                    dzien26.Label3.Text = (dzien26.punkty_suma)
                    dzien26.ListaPunktow.Add(0)
                End If
                dzien26.PictureBox2.Enabled = True
                dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                If punkty > 0 Then
                    dzien27.punkty_suma += punkty
                    dzien27.ListaPunktow.Add(CInt(punkty))
                    dzien27.Label3.Text = (dzien27.punkty_suma)
                    dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien27.punkty_suma += 0
                    dzien27.Label3.Text = (dzien27.punkty_suma)
                    dzien27.ListaPunktow.Add(0)
                End If
                dzien27.PictureBox2.Enabled = True
                dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien28).Any Then
                If punkty > 0 Then
                    dzien28.punkty_suma += punkty
                    dzien28.ListaPunktow.Add(CInt(punkty))
                    dzien28.Label3.Text = (dzien28.punkty_suma)
                    dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien28.punkty_suma += 0
                    dzien28.Label3.Text = (dzien28.punkty_suma)
                    dzien28.ListaPunktow.Add(0)
                End If
                dzien28.PictureBox2.Enabled = True
                dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                If punkty > 0 Then
                    dzien29.punkty_suma += punkty
                    dzien29.ListaPunktow.Add(CInt(punkty))
                    dzien29.Label3.Text = (dzien29.punkty_suma)
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien29.punkty_suma += 0
                    dzien29.Label3.Text = (dzien29.punkty_suma)
                    dzien29.ListaPunktow.Add(0)
                End If
                dzien29.PictureBox2.Enabled = True
                dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien30).Any Then
                If punkty > 0 Then
                    dzien30.punkty_suma += punkty
                    dzien30.ListaPunktow.Add(CInt(punkty))
                    dzien30.Label3.Text = (dzien30.punkty_suma)
                    dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziom)
                Else
                    dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    dzien30.punkty_suma += 0
                    dzien30.Label3.Text = (dzien30.punkty_suma)
                    dzien30.ListaPunktow.Add(0)
                End If
                dzien30.PictureBox2.Enabled = True
                dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                If punkty > 0 Then
                    losowe_treningi.punkty_suma += punkty
                    losowe_treningi.ListaPunktow.Add(CInt(punkty))
                    losowe_treningi.Label3.Text = (losowe_treningi.punkty_suma)
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    'Wykresy
                    Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    ' This branch passes poziomInfo, the highest level reached, where the day
                    ' branches pass poziom. The two differ after a late wrong answer: reaching
                    ' level 4 and then missing gives poziomInfo 4 but poziom 3.
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_SumowanieKostek", poziomInfo)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_SumowanieKostek"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = (losowe_treningi.punkty_suma)
                    losowe_treningi.ListaPunktow.Add(0)
                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' The result panel is built first, and the dice panel and both timers are shut down
            ' after it.
            createEndPanel()
            ' Panel2 returns to x = 0 so the bar looks full again; because Timer2 is stopped just
            ' below, this does not restart the countdown.
            Panel2.Location = New Point(0, 0)
            Panel3_nieRes.Enabled = False
            ' Stopping Timer1 keeps a pending memorising delay from clearing dice and building a
            ' question panel over the end screen. Stopping Timer2 matters because Panel2 was just
            ' moved back to 0, which would otherwise end the round again after another 120 ticks.
            Timer1.Stop()
            Timer2.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Covers the control with a darkened layer and centres panel_odpowiedzi2 on it with the
    ''' result. The layer is added to Controls before the centring, so Dock Fill has already given
    ''' it the control's client size. With a 1080 by 640 client area, the 276 by 382 panel lands at
    ''' (402, 129).
    ''' </summary>
    Private Sub createEndPanel()
        ' Disabling the dice panel also disables the answer box and button inside it, so no
        ' further answers are taken once the round is over.
        Panel3_nieRes.Enabled = False
        ' Alpha 100 out of 255 lets the exercise show through, darkened, under the result panel.
        Dim _panel As New Panel With {
            .Dock = Windows.Forms.DockStyle.Fill,
            .BackColor = Color.FromArgb(100, Color.Black)
        }
        Controls.Add(_panel)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((_panel.Width - 276) / 2, (_panel.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        _panel.Controls.Add(panel_odpowiedzi2)
        ' Math.Round rounds half to even, so 2.5 points are shown as 2 and 3.5 as 4.
        DzienneCwiczenia_class.DodajTresc(Math.Round(punkty), panel_odpowiedzi2, "dzialania_matematyczne_SumowanieKostek")
        ' Brought to front so the layer sits above Panel3_nieRes and every other child control.
        _panel.BringToFront()
    End Sub
    ''' <summary>
    ''' Throws 2 + poziom dice for the next question, using the level already adjusted by the
    ''' answer; at level 3 that is 5 dice. It then restarts Timer1, so the new dice stay visible for
    ''' one memorising delay before Timer1_Tick hides them and rebuilds the answer panel.
    ''' </summary>
    Public Sub refresh_me()
        Kosci_sumowaniewpamieci_class.rzucKoscmi(Panel3_nieRes, 2 + poziom)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Checks the typed sum when the button is clicked. Przycisnietoenter applies the same rules
    ''' for Enter, so any change to scoring or levels must be made in both places. A non-numeric
    ''' entry, an empty box included, only turns the box red and leaves the question open without a
    ''' new throw.
    ''' </summary>
    Private Sub ButtonOdp_Click(sender As System.Object, e As System.EventArgs)
        If Not IsNumeric(_textbox.Text) Then
            _textbox.BackColor = System.Drawing.Color.Tomato
        Else
            ' CDbl accepts decimals, so 7.0 matches a sum of 7, while 7.5 counts as wrong.
            If CDbl(_textbox.Text) = Kosci_sumowaniewpamieci_class.suma Then
                ' Points per correct answer grow with the level: 0.25 at level 1, 0.5 at level 2,
                ' 0.75 at level 3.
                punkty += poziom / 4
                doczterech += 1
                ' Every fourth correct answer raises the level. At level 2 the fourth answer still
                ' earns 0.5, and only then does poziom move to 3. A wrong answer does not reset
                ' doczterech.
                If doczterech = 4 Then
                    doczterech = 0
                    poziom += 1
                End If
                ' poziomInfo follows the peak level, so later drops in poziom leave it unchanged.
                If poziom > poziomInfo Then
                    poziomInfo = poziom
                End If
                _textbox.BackColor = Color.LightGreen
                ' The first DoEvents lets the green colour paint before the half-second Sleep
                ' blocks the UI thread. The second processes whatever was queued during the pause,
                ' before the next throw.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()
                refresh_me()
            Else
                ' A wrong answer lowers the level by one, but not under the starting level. With
                ' wybranyPoziom 2, level 2 stays 2 and level 4 becomes 3.
                If poziom - 1 < wybranyPoziom Then
                    poziom = wybranyPoziom
                Else
                    poziom -= 1
                End If
                _textbox.BackColor = Color.Tomato
                ' The correct sum is shown in red under the answer box; createPanel clears it for
                ' the next question.
                _labelOdp.Text = Kosci_sumowaniewpamieci_class.suma.ToString
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()
                refresh_me()
            End If
        End If
        ' Refreshed after every click, including non-numeric input. Math.Round rounds half to
        ' even, so 1.5 points show as 2 and 2.5 also as 2.
        Label7.Text = Math.Round(punkty).ToString
    End Sub

    ''' <summary>
    ''' True until createPanel has built and wired the shared answer controls once. After that,
    ''' createPanel only resets them and moves them into the new panel, so their handlers are
    ''' attached a single time.
    ''' </summary>
    Dim koncentrator As Boolean = True
    ''' <summary>
    ''' The answer panel currently shown; createPanel disposes it once the next one has taken over
    ''' the shared controls.
    ''' </summary>
    Private _poprzedniPanel As Panel
    ''' <summary>
    ''' Set while Przycisnietoenter checks an answer. DoEvents inside that check can deliver another
    ''' Enter key press, and this flag makes that nested call return at once.
    ''' </summary>
    Private sprawdzanieOdp As Boolean = False
    ''' <summary>
    ''' This label and the box, button and answer labels below are created once and moved into each
    ''' new answer panel, so their settings and handlers carry over between questions.
    ''' </summary>
    Private _label As New Label
    Private _textbox As New TextBox
    Private _button As New Button
    Private _labelOdp As New Label
    Private _labelOdp2 As New Label
    ''' <summary>
    ''' Builds a fresh bordered answer panel centred on Panel3_nieRes and moves the shared controls
    ''' into it. Its offsets are taken from half of the dice panel's size: with a 600 by 400 dice
    ''' panel, the 285 by 165 panel is placed at (157, 90).
    ''' </summary>
    Private Sub createPanel()
        Dim _panel As New Panel
        With _panel
            .Size = New Size(285, 165)
            .Location = New Point(Math.Floor(Panel3_nieRes.Width / 2) - 143, Math.Floor(Panel3_nieRes.Height / 2) - 110)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(240, 240, 240)
        End With
        Panel3_nieRes.Controls.Add(_panel)

        ' On the first call the shared controls are configured and their handlers attached. Doing
        ' this only once matters, because adding the handlers on every question would make a
        ' single Enter or click check the answer several times.
        If koncentrator = True Then
            With _label
                .Text = "Podaj sumę oczek na kostkach:"
                .Location = New Point(56, 23)
                .Size = New Size(160, 15)
            End With
            _panel.Controls.Add(_label)
            With _labelOdp2
                .Text = "Prawidłowa odpowiedź to:"
                .Location = New Point(5, 145)
                .Size = New Size(160, 15)
            End With
            _panel.Controls.Add(_labelOdp2)
            With _labelOdp
                .Location = New Point(150, 145)
                .ForeColor = Color.Red
            End With
            _panel.Controls.Add(_labelOdp)
            With _textbox
                .Location = New Point(59, 55)
                .Font = New Drawing.Font("Arial", 12, FontStyle.Bold)
                .Size = New Size(153, 26)
                .TextAlign = HorizontalAlignment.Center
            End With
            ' KeyDown checks the answer on Enter, and KeyPress swallows the Enter character that
            ' follows.
            AddHandler _textbox.KeyDown, AddressOf Przycisnietoenter
            AddHandler _textbox.KeyPress, AddressOf usuwanieBeep_KeyPress
            _panel.Controls.Add(_textbox)
            With _button
                .Location = New Point(99, 105)
                .Text = "Sprawdź"
                .Size = New Size(75, 23)
            End With
            _panel.Controls.Add(_button)
            AddHandler _button.Click, AddressOf ButtonOdp_Click
            koncentrator = False
        Else
            ' Later calls clear the previous answer, the shown correct sum and the red or green
            ' colour before the controls are moved in.
            _textbox.Text = ""
            _labelOdp.Text = ""
            _textbox.BackColor = Color.White
            ' Adding a control to this new panel removes it from the old one. That is what allows
            ' the old panel to be disposed below without disposing the shared controls.
            _panel.Controls.Add(_label)
            _panel.Controls.Add(_textbox)
            _panel.Controls.Add(_button)
            _panel.Controls.Add(_labelOdp)
            _panel.Controls.Add(_labelOdp2)
        End If
        ' Disposal has to come after the move, because disposing a panel also disposes the
        ' controls it still contains.
        If Not _poprzedniPanel Is Nothing Then
            _poprzedniPanel.Dispose()
        End If
        _poprzedniPanel = _panel
        _panel.BringToFront()
        ' Focus and Select put the cursor in the answer box, so the player can type the sum
        ' straight away.
        _textbox.Focus()
        _textbox.Select()
    End Sub

    ''' <summary>
    ''' Marks the Enter character as handled, so the single-line TextBox does not react to it
    ''' itself; the actual answer check runs in KeyDown.
    ''' </summary>
    Private Sub usuwanieBeep_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the answer on Enter with the same scoring and level rules as ButtonOdp_Click, guarded
    ''' against re-entry during the pauses. Label7 is refreshed after any key, because that line
    ''' sits outside the Select Case.
    ''' </summary>
    Private Sub Przycisnietoenter(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                If sprawdzanieOdp Then
                    Exit Sub
                End If
                ' Set before the DoEvents calls below, which may dispatch another KeyDown for this
                ' box while the check is still running.
                sprawdzanieOdp = True
                If Not IsNumeric(_textbox.Text) Then
                    _textbox.BackColor = System.Drawing.Color.Tomato
                Else
                    If CDbl(_textbox.Text) = Kosci_sumowaniewpamieci_class.suma Then
                        punkty += poziom / 4
                        doczterech += 1
                        If doczterech = 4 Then
                            doczterech = 0
                            poziom += 1
                        End If
                        If poziom > poziomInfo Then
                            poziomInfo = poziom
                        End If
                        _textbox.BackColor = Color.LightGreen
                        Application.DoEvents()
                        Threading.Thread.Sleep(500)
                        Application.DoEvents()
                        refresh_me()
                    Else
                        If poziom - 1 < wybranyPoziom Then
                            poziom = wybranyPoziom
                        Else
                            poziom -= 1
                        End If
                        _textbox.BackColor = Color.Tomato
                        _labelOdp.Text = Kosci_sumowaniewpamieci_class.suma.ToString
                        Application.DoEvents()
                        Threading.Thread.Sleep(500)
                        Application.DoEvents()
                        refresh_me()
                    End If
                End If
                ' Cleared after refresh_me, and also after non-numeric input, so the next Enter is
                ' checked again.
                sprawdzanieOdp = False
        End Select
        Label7.Text = Math.Round(punkty).ToString
    End Sub
    ''' <summary>
    ''' Scales the form's controls in the Load handler; it is given the form and one factor for both
    ''' axes.
    ''' </summary>
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Scales the layout down only when the form is narrower than 1100 or lower than 680. It uses
    ''' one factor for both axes, so proportions stay the same. When only one side is too small,
    ''' that side's ratio is used: a 1000 by 700 form gives 1000 / 1100, about 0.91.
    ''' </summary>
    Private Sub dzien1_zadanie6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim _pom As Double
            ' When both sides are smaller, the smaller ratio is used, so the layout fits both
            ' sides. At 946 x 659 the ratios are 0.86 and 0.97, so 0.86 is used.
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    _pom = Me.Width / 1100
                Else
                    _pom = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    _pom = Me.Width / 1100
                Else
                    _pom = Me.Height / 680
                End If
            End If
            ' FindAllControls runs on the form before ResizeAllControlsproc, which receives the
            ' same factor for horizontal and vertical scaling.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, _pom, _pom, False)
            ' After scaling, Panel9 is pinned 5 pixels above the bottom as measured by Height,
            ' Panel7 is placed at the top-left corner, and Panel14 goes to the right edge on
            ' Panel9's row.
            Panel9.Location = New Point(10, Me.Height - 5 - Panel9.Height)
            Panel7.Location = New Point(2, 2)
            Panel14.Location = New Point(Me.Width - Panel14.Width - 10, Panel9.Location.Y)
        End If
        ' Runs whether or not scaling happened. Panel1_nieRes spans the width less 20 pixels and
        ' reaches down to 6 pixels above Panel9. With Height 659 and a 50-pixel Panel9, Panel9
        ' sits at y 604 and Panel1_nieRes is 598 high.
        Panel1_nieRes.Size = New Size(Me.Width - 20, Panel9.Location.Y - 6)
        Panel1_nieRes.Location = New Point(10, 3)
        ' DoEvents lets the new sizes and positions be processed before Load returns.
        Application.DoEvents()
    End Sub
End Class
