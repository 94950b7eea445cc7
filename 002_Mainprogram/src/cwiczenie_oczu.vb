''' <summary>
''' Runs a timed eye exercise. After the user picks a count and presses Button1, the form scatters
''' that many non-overlapping 70 px panels, plus one more, at random over a squared-paper bitmap. It
''' joins their centres with thick lines in list order and moves one blue highlight back and forth
''' along that path on every Timer1 tick. Button1_Click fixes the order of calls: generujListe fills
''' listaKwadratow, then pAINTmEpLEASE colours it, then the timer starts. The tick handler and
''' pAINTmEpLEASE share licznik_koloru and czytnik to walk the path, and Timer1's interval drops by
''' 1 per tick until it is at most 255; 150 ticks after that, checked() embeds the open day form's
''' next exercise and this form closes.
''' </summary>
Public Class cwiczenie_oczu
    Private poziom As Integer

    ''' <summary>
    ''' Filled by generujListe in path order: index 0 is the first panel placed, and both the
    ''' connecting lines and the highlight walk follow this order. It ends up holding iloscElem + 1
    ''' panels.
    ''' </summary>
    Private listaKwadratow As New List(Of ShapedPanel)
    Private randomNum As New Random
    ''' <summary>
    ''' Sized to the form in generujListe; it shows the grid-and-path bitmap and is the parent of
    ''' pan.
    ''' </summary>
    Private pc As New PictureBox
    ''' <summary>
    ''' Overlay inside pc that holds every panel and Panel4. Its back colour starts at alpha 0, and
    ''' zaslon changes only that alpha.
    ''' </summary>
    Private pan As New Panel
    ''' <summary>
    ''' Index of the panel currently painted Blue. It starts at 0 and moves by one per tick, staying
    ''' within 0..iloscElem.
    ''' </summary>
    Private licznik_koloru As Integer = 0
    ''' <summary>
    ''' Count read from NumericUpDown1. Because generujListe places one panel before its loop, this
    ''' is also the last valid index of listaKwadratow.
    ''' </summary>
    Private iloscElem As Integer
    ''' <summary>
    ''' Set to False by Timer1_Tick when licznikOstateczny reaches 100.
    ''' </summary>
    Private zmniejszlinie As Boolean = True
    ''' <summary>
    ''' Walk direction for the highlight: True steps to higher indexes, False to lower ones.
    ''' Timer1_Tick flips it at either end of the list.
    ''' </summary>
    Private czytnik As Boolean = True
    ''' <summary>
    ''' Counts ticks only once Timer1.Interval is at most 255; 100 and 150 are its thresholds in
    ''' Timer1_Tick.
    ''' </summary>
    Private licznikOstateczny As Integer = 0

    ''' <summary>
    ''' Places the panels, draws the background bitmap and builds the control tree. It must run
    ''' before pAINTmEpLEASE or Timer1_Tick index into listaKwadratow.
    ''' </summary>
    Private Sub generujListe()

        ' Random.Next excludes its upper bound, so X falls in 20..Width-91 and a 70 px panel ends
        ' at least 21 px short of Width. For example, Width 800 gives X in 20..709. Width and
        ' Height must be at least 110, or Next throws because its minimum would exceed its
        ' maximum.
        Dim st_X As Integer = randomNum.Next(20, (Me.Width - 90))
        Dim st_Y As Integer = randomNum.Next(20, (Me.Height - 90))

        ' The first panel is added without any distance test because the list is still empty.
        Dim pane As New ShapedPanel
        pane.Location = New Point(st_X, st_Y)
        pane.Size = New Size(70, 70)
        pane.Edge = 70
        listaKwadratow.Add(pane)
        ' Adds iloscElem more panels after the first one, so a count of 5 yields 6 panels.
        For i = 0 To (iloscElem - 1)
            ' Draws fresh random positions until one fits. There is no cap on attempts, so the
            ' loop ends only once a free spot is found, and the form must have room for every
            ' panel with its 72 px spacing.
            While True

                st_X = randomNum.Next(20, (Me.Width - 90))
                st_Y = randomNum.Next(20, (Me.Height - 90))

                ' A new candidate is built on every attempt; a rejected one is never added to the
                ' list or to any control.
                Dim pane2 As New ShapedPanel
                pane2.Location = New Point(st_X, st_Y)
                pane2.Size = New Size(70, 70)
                pane2.Edge = 70

                'test defender
                Dim ile_poza_zasiegiem As Integer = 0
                ' An existing circle is counted when the candidate is more than 72 px from it on
                ' the X axis or on the Y axis. 72 is the 70 px edge plus 2 px, so a counted circle
                ' cannot touch the candidate, and the candidate is accepted only when every circle
                ' is counted.
                For p = 0 To (listaKwadratow.Count - 1)

                    ' The test compares top-left corners with inclusive bounds. With an existing
                    ' panel at (100,100) and a candidate at (150,300), X 150 lies within 28..172
                    ' but Y 300 lies outside it. The If therefore fails, and that panel is counted
                    ' as out of range.
                    If (listaKwadratow(p).Location.X - 72) <= st_X AndAlso st_X <= (listaKwadratow(p).Location.X + 72) AndAlso (listaKwadratow(p).Location.Y - 72) <= st_Y AndAlso st_Y <= (listaKwadratow(p).Location.Y + 72) Then 'jesli w przedziale
                        'nie rob nic
                    Else 'jeśli poza przedziałem
                        ' A candidate is counted for a panel as soon as one axis is clear of it.
                        ile_poza_zasiegiem += 1
                    End If


                Next
                ' The count equals the list size only when no existing panel blocked the
                ' candidate. Exit While leaves only the retry loop, so the For moves on to the
                ' next panel.
                If ile_poza_zasiegiem = listaKwadratow.Count Then
                    listaKwadratow.Add(pane2)
                    Exit While

                End If

            End While
        Next


        'linie
        pc.Size = New Size(Me.Width, Me.Height)
        ' All drawing goes into this off-screen bitmap first; it becomes visible only when it is
        ' assigned to pc.Image.
        Dim bmp As New Bitmap(pc.Width, pc.Height)
        Dim gr As Graphics = Graphics.FromImage(bmp)

        ' myPen draws the thin pale grid, and myPen2 draws the 3 px path between panel centres.
        Dim myPen As New Pen(Color.FromArgb(191, 218, 229), 1)
        Dim myPen2 As New Pen(Color.LightBlue, 3)

        ' Draws horizontal grid lines every 20 px starting at 20. A height of 600 gives 30 lines,
        ' the last one at y = 600.
        For i = 20 To pc.Height Step 20
            gr.DrawLine(myPen, 0, i, pc.Width, i)
        Next i

        ' Draws the vertical grid lines with the same 20 px spacing across the width.
        For i = 20 To pc.Width Step 20
            gr.DrawLine(myPen, i, 0, i, pc.Height)
        Next i

        ' Starts at 1 so that each panel is joined to the one before it. Adding 35, half the 70 px
        ' edge, moves from the corner to the centre: panels at (100,100) and (300,50) give a line
        ' from (135,135) to (335,85). A single panel draws no path.
        For i = 1 To (listaKwadratow.Count - 1)
            gr.DrawLine(myPen2, listaKwadratow(i - 1).Location.X + 35, listaKwadratow(i - 1).Location.Y + 35, listaKwadratow(i).Location.X + 35, listaKwadratow(i).Location.Y + 35)
        Next

        ' Assigned only after every line is drawn, so the image appears complete.
        pc.Image = bmp

        'Panel  wszystkie panele
        Dim listaDodanychPro As New List(Of Boolean)


        ' The overlay matches the form size, so panel coordinates chosen from Me.Width and
        ' Me.Height land inside it.
        pan.Size = New Size(Me.Width, Me.Height)
        ' Alpha 0 leaves the overlay colour fully transparent until zaslon raises it.
        pan.BackColor = (Color.FromArgb(0, Color.Black))


        ' The panels become children of the overlay, so their Locations are measured from its
        ' top-left corner.
        For i = 0 To (listaKwadratow.Count - 1)
            pan.Controls.Add(listaKwadratow(i))
        Next

        ' pc covers the whole form, and pan sits inside pc, so the panels lie above the grid
        ' bitmap.
        Me.Controls.Add(pc)
        pc.Controls.Add(pan)
        ' Panel4 is moved into the overlay so it is not hidden under the form-sized pc. It keeps
        ' the Location set in Load, and pc and pan both start at their parent's origin, so it
        ' stays in the same corner.
        pan.Controls.Add(Panel4)

        For i = 0 To (listaKwadratow.Count - 1)
            pan.Controls.Add(listaKwadratow(i))
        Next
    End Sub

    ''' <summary>
    ''' Centres Panel1 on the form and pins Panel4 to the bottom-right corner. The / operator yields
    ''' a Double that is implicitly rounded to Integer, so a width of 800 with a 300 px Panel1 gives
    ''' X 250.
    ''' </summary>
    Private Sub cwiczenie_oczu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Me.Height - Panel1.Height) / 2)

        ' Leaves a 10 px margin on the right and a 5 px margin at the bottom.
        Panel4.Location = New Point(Me.Width - Panel4.Width - 10, Me.Height - Panel4.Height - 5)
    End Sub


    ''' <summary>
    ''' Sets up a run in a fixed order: read the count, build the panels, highlight index 0, then
    ''' start ticking. Timer1_Tick relies on the list existing before the first tick.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Panel1.Visible = False
        ' NumericUpDown.Value is a Decimal; assigning it to the Integer field converts it
        ' implicitly.
        iloscElem = NumericUpDown1.Value
        generujListe()

        ' licznik_koloru is still 0 here, so the first panel placed is highlighted first.
        pAINTmEpLEASE(licznik_koloru)

        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Paints every panel LightBlue and then only the chosen one Blue, so exactly one highlight
    ''' shows at a time. licznik_k must lie in 0..listaKwadratow.Count-1, or the list indexer
    ''' throws.
    ''' </summary>
    Private Sub pAINTmEpLEASE(ByVal licznik_k As Integer)

        For i = 0 To (listaKwadratow.Count - 1)
            listaKwadratow(i).BackColor = Color.LightBlue
        Next
        listaKwadratow(licznik_k).BackColor = Color.Blue


    End Sub

    ''' <summary>
    ''' Sets the overlay's alpha: 0 leaves it clear and 255 makes it opaque black. Values outside
    ''' 0..255 make Color.FromArgb throw.
    ''' </summary>
    Private Sub zaslon(ByVal licznik As Integer)
        pan.BackColor = (Color.FromArgb(licznik, Color.Black))
    End Sub

    ''' <summary>
    ''' Each tick does three things: speeds the timer up, counts the final phase, and advances the
    ''' highlight one step along the path.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Shows the interval before this tick changes it, while Label14 further down shows the
        ' value after the change.
        Button1.Text = Timer1.Interval.ToString

        Me.Invalidate()

        ' Above 255 the interval only shrinks by 1 ms per tick. An interval of 400, for example,
        ' needs 145 ticks to reach 255, and only the tick after that starts the count.
        If Timer1.Interval <= 255 Then
            licznikOstateczny += 1
            ' Counting starts at the first tick with an interval of at most 255, so the 100th such
            ' tick clears zmniejszlinie and the 150th ends the exercise.
            If licznikOstateczny = 100 Then
                zmniejszlinie = False
            ElseIf (licznikOstateczny = 150) Then
                ' Stopping first prevents another tick after the hand-off. The rest of this call
                ' still runs after Me.Close returns.
                Timer1.Stop()
                checked()
                Me.Close()
            End If
        Else
            Timer1.Interval = (Timer1.Interval) - 1
        End If

        Label14.Text = (Timer1.Interval).ToString

        ' Bounces between both ends without repeating an endpoint. With iloscElem 3, the ticks
        ' after the click show indexes 1, 2, 3, 2, 1, 0, 1 and so on.
        If czytnik Then
            ' Reaching iloscElem means the last panel is lit, so the walk turns back. This step
            ' needs iloscElem of at least 1 so that stepping back lands on a valid index.
            If licznik_koloru = iloscElem Then
                czytnik = False
                licznik_koloru -= 1
                pAINTmEpLEASE(licznik_koloru)
            Else
                licznik_koloru += 1
                pAINTmEpLEASE(licznik_koloru)
            End If


        Else
            ' At index 0 the walk turns forward again and moves to 1 on the same tick.
            If licznik_koloru = 0 Then
                czytnik = True
                licznik_koloru += 1
                pAINTmEpLEASE(licznik_koloru)
            Else
                licznik_koloru -= 1
                pAINTmEpLEASE(licznik_koloru)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Finds the first open day form, testing dzien1 through dzien30 in that order, and rebuilds
    ''' that form's host panel. The host panel gets the next exercise form, centred, plus the day's
    ''' own zadanie1 control. Each branch reaches the day form through its default instance; if none
    ''' is open, only a message box appears.
    ''' </summary>
    Private Sub checked()
        If Application.OpenForms().OfType(Of dzien1).Any Then
            ' Clearing first removes whatever the host panel held, including this day's earlier
            ' controls.
            dzien1.Panel3_nieRes.Controls.Clear()
            ' Disables this form during the hand-off; Timer1_Tick closes it right after this
            ' method returns.
            Me.Enabled = False
            dzien1.PictureBox2.Enabled = False 'przycisk do wyboru
            ' A Form must stop being top-level before it can be added to another control's
            ' Controls collection; adding a top-level form throws.
            dzien_zadanieZkwadratamiOpis.TopLevel = False
            dzien1.Panel3_nieRes.Controls.Add(dzien_zadanieZkwadratamiOpis)
            ' Centres the exercise form in the host panel. A 900 px panel and a 600 px form give X
            ' 150, with the Double result rounded implicitly to Integer.
            dzien_zadanieZkwadratamiOpis.Location = New Point((dzien1.Panel3_nieRes.Width - dzien_zadanieZkwadratamiOpis.Width) / 2, (dzien1.Panel3_nieRes.Height - dzien_zadanieZkwadratamiOpis.Height) / 2)
            dzien_zadanieZkwadratamiOpis.Show()
            ' The day's own task control is added after the exercise form, so it takes a later
            ' index in the collection and sits behind that form in z-order.
            dzien1.Panel3_nieRes.Controls.Add(dzien1.dzien1_zadanie1)
            ' Disables and hides the day form's PictureBox6 so it cannot be clicked while the new
            ' exercise runs.
            dzien1.PictureBox6.Enabled = False
            dzien1.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien2).Any Then
            dzien2.Panel3_nieRes.Controls.Clear()
            Me.Enabled = False
            dzien2.PictureBox2.Enabled = False   'przycisk do wyboru
            dzien_liczenieObrazkowWPamieci.TopLevel = False
            dzien2.Panel3_nieRes.Controls.Add(dzien_liczenieObrazkowWPamieci)
            dzien_liczenieObrazkowWPamieci.Location = New Point((dzien2.Panel3_nieRes.Width - dzien_liczenieObrazkowWPamieci.Width) / 2, (dzien2.Panel3_nieRes.Height - dzien_liczenieObrazkowWPamieci.Height) / 2)
            dzien_liczenieObrazkowWPamieci.Show()
            dzien2.Panel3_nieRes.Controls.Add(dzien2.dzien2_zadanie1)
            dzien2.PictureBox6.Enabled = False
            dzien2.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien3).Any Then
            dzien3.Panel3_nieRes.Controls.Clear()
            Me.Enabled = False
            dzien3.PictureBox2.Enabled = False 'przycisk do wyboru
            dzien_zapamietywanieciagow.TopLevel = False
            dzien3.Panel3_nieRes.Controls.Add(dzien_zapamietywanieciagow)
            dzien_zapamietywanieciagow.Location = New Point((dzien3.Panel3_nieRes.Width - dzien_zapamietywanieciagow.Width) / 2, (dzien3.Panel3_nieRes.Height - dzien_zapamietywanieciagow.Height) / 2)
            dzien_zapamietywanieciagow.Show()
            dzien3.Panel3_nieRes.Controls.Add(dzien3.dzien3_zadanie1)
            dzien3.PictureBox6.Enabled = False
            dzien3.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien4).Any Then
            dzien4.Panel3_nieRes.Controls.Clear()
            Me.Enabled = False
            dzien4.PictureBox2.Enabled = False 'przycisk do wyboru
            dzien_sekwencjeKwadratow.TopLevel = False
            dzien4.Panel3_nieRes.Controls.Add(dzien_sekwencjeKwadratow)
            dzien_sekwencjeKwadratow.Location = New Point((dzien4.Panel3_nieRes.Width - dzien_sekwencjeKwadratow.Width) / 2, (dzien4.Panel3_nieRes.Height - dzien_sekwencjeKwadratow.Height) / 2)
            dzien_sekwencjeKwadratow.Show()
            dzien4.Panel3_nieRes.Controls.Add(dzien4.dzien4_zadanie1)
            dzien4.PictureBox6.Enabled = False
            dzien4.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien5).Any Then
            dzien5.Panel3_nieRes.Controls.Clear()
            Me.Enabled = False
            dzien5.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien5.Panel3_nieRes.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien5.Panel3_nieRes.Width - podobienstwa_cwiczenie.Width) / 2, (dzien5.Panel3_nieRes.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien5.Panel3_nieRes.Controls.Add(dzien5.dzien5_zadanie1)
            dzien5.PictureBox6.Enabled = False
            dzien5.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien6).Any Then
            dzien6.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien6.PictureBox2.Enabled = False 'przycisk do wyboru
            GraWkolory_cwiczenia.TopLevel = False
            dzien6.Panel3.Controls.Add(GraWkolory_cwiczenia)
            GraWkolory_cwiczenia.Location = New Point((dzien6.Panel3.Width - GraWkolory_cwiczenia.Width) / 2, (dzien6.Panel3.Height - GraWkolory_cwiczenia.Height) / 2)
            GraWkolory_cwiczenia.Show()
            dzien6.Panel3.Controls.Add(dzien6.dzien6_zadanie1)
            dzien6.PictureBox6.Enabled = False
            dzien6.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien7).Any Then
            dzien7.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien7.PictureBox2.Enabled = False 'przycisk do wyboru
            dzien_zadanieZkwadratamiOpis.TopLevel = False
            dzien7.Panel3.Controls.Add(dzien_zadanieZkwadratamiOpis)
            dzien_zadanieZkwadratamiOpis.Location = New Point((dzien7.Panel3.Width - dzien_zadanieZkwadratamiOpis.Width) / 2, (dzien7.Panel3.Height - dzien_zadanieZkwadratamiOpis.Height) / 2)
            dzien_zadanieZkwadratamiOpis.Show()
            dzien7.Panel3.Controls.Add(dzien7.dzien7_zadanie1)
            dzien7.PictureBox6.Enabled = False
            dzien7.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien8).Any Then
            dzien8.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien8.PictureBox2.Enabled = False 'przycisk do wyboru
            ZapamietywanieZnaczkow_dialog.TopLevel = False
            dzien8.Panel3.Controls.Add(ZapamietywanieZnaczkow_dialog)
            ZapamietywanieZnaczkow_dialog.Location = New Point((dzien8.Panel3.Width - ZapamietywanieZnaczkow_dialog.Width) / 2, (dzien8.Panel3.Height - ZapamietywanieZnaczkow_dialog.Height) / 2)
            ZapamietywanieZnaczkow_dialog.Show()
            dzien8.Panel3.Controls.Add(dzien8.dzien8_zadanie1)
            dzien8.PictureBox6.Enabled = False
            dzien8.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien9).Any Then
            dzien9.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien9.PictureBox2.Enabled = False 'przycisk do wyboru
            dzien_zapamietywanieciagow.TopLevel = False
            dzien9.Panel3.Controls.Add(dzien_zapamietywanieciagow)
            dzien_zapamietywanieciagow.Location = New Point((dzien9.Panel3.Width - dzien_zapamietywanieciagow.Width) / 2, (dzien9.Panel3.Height - dzien_zapamietywanieciagow.Height) / 2)
            dzien_zapamietywanieciagow.Show()
            dzien9.Panel3.Controls.Add(dzien9.dzien9_zadanie1)
            dzien9.PictureBox6.Enabled = False
            dzien9.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien10).Any Then
            dzien10.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien10.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien10.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien10.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien10.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien10.Panel3.Controls.Add(dzien10.dzien10_zadanie1)
            dzien10.PictureBox6.Enabled = False
            dzien10.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien11).Any Then
            dzien11.Panel3_nieRes.Controls.Clear()
            Me.Enabled = False
            dzien11.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien11.Panel3_nieRes.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien11.Panel3_nieRes.Width - podobienstwa_cwiczenie.Width) / 2, (dzien11.Panel3_nieRes.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien11.Panel3_nieRes.Controls.Add(dzien11.dzien11_zadanie1)
            dzien11.PictureBox6.Enabled = False
            dzien11.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien12).Any Then
            dzien12.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien12.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien12.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien12.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien12.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien12.Panel3.Controls.Add(dzien12.dzien12_zadanie1)
            dzien12.PictureBox6.Enabled = False
            dzien12.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien13).Any Then
            dzien13.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien13.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien13.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien13.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien13.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien13.Panel3.Controls.Add(dzien13.dzien13_zadanie1)
            dzien13.PictureBox6.Enabled = False
            dzien13.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien14).Any Then
            dzien14.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien14.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien14.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien14.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien14.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien14.Panel3.Controls.Add(dzien14.dzien14_zadanie1)
            dzien14.PictureBox6.Enabled = False
            dzien14.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien15).Any Then
            dzien15.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien15.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien15.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien15.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien15.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien15.Panel3.Controls.Add(dzien15.dzien15_zadanie1)
            dzien15.PictureBox6.Enabled = False
            dzien15.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien16).Any Then
            dzien16.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien16.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien16.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien16.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien16.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien16.Panel3.Controls.Add(dzien16.dzien16_zadanie1)
            dzien16.PictureBox6.Enabled = False
            dzien16.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien17).Any Then
            dzien17.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien17.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien17.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien17.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien17.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien17.Panel3.Controls.Add(dzien17.dzien17_zadanie1)
            dzien17.PictureBox6.Enabled = False
            dzien17.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien18).Any Then
            dzien18.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien18.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien18.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien18.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien18.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien18.Panel3.Controls.Add(dzien18.dzien18_zadanie1)
            dzien18.PictureBox6.Enabled = False
            dzien18.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien19).Any Then
            dzien19.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien19.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien19.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien19.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien19.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien19.Panel3.Controls.Add(dzien19.dzien19_zadanie1)
            dzien19.PictureBox6.Enabled = False
            dzien19.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien20).Any Then
            dzien20.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien20.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien20.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien20.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien20.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien20.Panel3.Controls.Add(dzien20.dzien20_zadanie1)
            dzien20.PictureBox6.Enabled = False
            dzien20.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien21).Any Then
            dzien21.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien21.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien21.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien21.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien21.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien21.Panel3.Controls.Add(dzien21.dzien21_zadanie1)
            dzien21.PictureBox6.Enabled = False
            dzien21.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien22).Any Then
            dzien22.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien22.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien22.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien22.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien22.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien22.Panel3.Controls.Add(dzien22.dzien22_zadanie1)
            dzien22.PictureBox6.Enabled = False
            dzien22.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien23).Any Then
            dzien23.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien23.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien23.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien23.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien23.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien23.Panel3.Controls.Add(dzien23.dzien23_zadanie1)
            dzien23.PictureBox6.Enabled = False
            dzien23.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien24).Any Then
            dzien24.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien24.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien24.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien24.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien24.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien24.Panel3.Controls.Add(dzien24.dzien24_zadanie1)
            dzien24.PictureBox6.Enabled = False
            dzien24.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien25).Any Then
            dzien25.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien25.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien25.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien25.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien25.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien25.Panel3.Controls.Add(dzien25.dzien25_zadanie1)
            dzien25.PictureBox6.Enabled = False
            dzien25.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien26).Any Then
            dzien26.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien26.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien26.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien26.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien26.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien26.Panel3.Controls.Add(dzien26.dzien26_zadanie1)
            dzien26.PictureBox6.Enabled = False
            dzien26.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien27).Any Then
            dzien27.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien27.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien27.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien27.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien27.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien27.Panel3.Controls.Add(dzien27.dzien27_zadanie1)
            dzien27.PictureBox6.Enabled = False
            dzien27.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien28).Any Then
            dzien28.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien28.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien28.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien28.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien28.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien28.Panel3.Controls.Add(dzien28.dzien28_zadanie1)
            dzien28.PictureBox6.Enabled = False
            dzien28.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien29).Any Then
            dzien29.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien29.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien29.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien29.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien29.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien29.Panel3.Controls.Add(dzien29.dzien29_zadanie1)
            dzien29.PictureBox6.Enabled = False
            dzien29.PictureBox6.Visible = False
        ElseIf Application.OpenForms().OfType(Of dzien30).Any Then
            dzien30.Panel3.Controls.Clear()
            Me.Enabled = False
            dzien30.PictureBox2.Enabled = False 'przycisk do wyboru
            podobienstwa_cwiczenie.TopLevel = False
            dzien30.Panel3.Controls.Add(podobienstwa_cwiczenie)
            podobienstwa_cwiczenie.Location = New Point((dzien30.Panel3.Width - podobienstwa_cwiczenie.Width) / 2, (dzien30.Panel3.Height - podobienstwa_cwiczenie.Height) / 2)
            podobienstwa_cwiczenie.Show()
            dzien30.Panel3.Controls.Add(dzien30.dzien30_zadanie1)
            dzien30.PictureBox6.Enabled = False
            dzien30.PictureBox6.Visible = False
        Else
            ' Reached only when no dzien1..dzien30 form is open. In that case nothing is embedded,
            ' but Timer1_Tick still closes this form.
            MsgBox("problem")
        End If
    End Sub

End Class
