''' <summary>
''' Runs a drill in which DopasowanieSlowZdan_Class shows an item in TextBox1, clears it, and the
''' user types it back, while level, points and error counters live in this control's fields.
''' Button3 starts a session. Timer3 blinks the box before a new item and Timer1 before a repeat of
''' the same item; generujLiczby or powtorz then shows the item, and Timer2 hides it after three
''' ticks through zaslon. Button1 or Enter checks the answer. Each item allows three tries: correct
''' answers add points and eventually raise the level, and failed items use up maxbledy until
''' createEndPanel shows the summary and reports the score to the open host form. The control also
''' keeps itself sized to its parent's client area.
''' </summary>
Public Class cwiczenie_RozsypaneSlowa
    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be detached when
    ''' the control moves to another parent; Nothing until the control is first parented.
    ''' </summary>
    Private _lastParent As Control

    Public Sub New()
        InitializeComponent()
    End Sub

    'resizing
    Private Sub Osiagniecia_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        ' Handles both this control's own Resize and, through the subscription made in
        ' ParentChanged, the parent's Resize, so a resize on either side refits the control.
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Stretches the control over its parent's whole client area at x = 0, leaving the top edge as
    ''' it is; does nothing while unparented.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one; without the RemoveHandler
    ''' an old parent would keep resizing this control after it has moved. The immediate resize fits
    ''' the control before the new parent's first Resize.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As System.Object, e As System.EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize

        _lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Source of the items: WybierzSlowo picks and shows one for a level, powtorz shows the same
    ''' one again, Sprawdz checks TextBox1, and slowo holds the answer that is displayed after a
    ''' failed item.
    ''' </summary>
    Private DopasowanieSlowZdan_Class As New DopasowanieSlowZdan_Class
    Private punkty As Integer
    ''' <summary>
    ''' Internal level, kept three above the level shown in Label3; each correct answer scores
    ''' poziom - 3 points.
    ''' </summary>
    Private poziom As Integer
    ''' <summary>
    ''' Failed items left before the session ends; Button3 sets it to 5, and the failed item that
    ''' finds it at 1 ends the session.
    ''' </summary>
    Private maxbledy As Integer
    ''' <summary>
    ''' Correct answers still needed at this level before it goes up; reset to 5 on every level
    ''' change.
    ''' </summary>
    Private powturzenia As Integer
    ''' <summary>
    ''' Run of consecutive failed items; a correct answer clears it through zgadl.
    ''' </summary>
    Private dwabledy As Integer
    Private Resizer As New Resizer
    ''' <summary>
    ''' Converts the chosen starting level to the internal scale, so Start(1) gives poziom 4 and
    ''' Label3 shows 1.
    ''' </summary>
    Sub Start(ByVal pzt As Integer)
        poziom = pzt + 3
    End Sub
    ''' <summary>
    ''' Scales the layout for small hosts, then centres Panel3 and TextBox1.
    ''' </summary>
    Private Sub cwiczenie_RozsypaneSlowa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only ever scales down, never up, and picks the smaller of the two ratios when both sides
        ' are short. For example, 880x476 gives 0.8 and 0.7, so 0.7 is used.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim WSP_Wiel As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    WSP_Wiel = Me.Width / 1100
                Else
                    WSP_Wiel = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    WSP_Wiel = Me.Width / 1100
                Else
                    WSP_Wiel = Me.Height / 680
                End If
            End If
            ' Resizer first collects the controls, then scales each by the same factor in both
            ' directions, which keeps proportions.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, WSP_Wiel, WSP_Wiel, False)
            ' Panel2_nieRes gets only its height scaled from 144, with its width unchanged; a
            ' factor of 0.7 gives 100.8, which the conversion to Integer rounds to 101.
            Panel2_nieRes.Size = New Size(Panel2_nieRes.Width, 144 * WSP_Wiel)
        End If
        ' Panel3 is centred after scaling, so the centre uses the final sizes.
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, (Me.Height - Panel3.Height) / 2)
        ' Lets pending layout and paint messages run before Panel3 is made visible, so it appears
        ' already in place.
        System.Windows.Forms.Application.DoEvents()
        Panel3.Visible = True

        ' Centres TextBox1 vertically in Panel4_nieRes; Button2 repeats this after a font change
        ' because the box height follows the font.
        TextBox1.Location = New Point(0, (Panel4_nieRes.Height - TextBox1.Height) / 2)

    End Sub


    ''' <summary>
    ''' Blink counter and phase shared by Timer3 and Timer1; Niezgadal, zgadl and Button3 reset both
    ''' before starting either timer, and those methods stop all three timers first, so only one
    ''' blink sequence runs at a time.
    ''' </summary>
    Dim timer_migaka_kropki As Integer = 0
    Dim migawka As Boolean = True
    ''' <summary>
    ''' Cue before a new item. Ticks with the counter at 0 to 6 toggle between light green and
    ''' white, seven toggles ending on green. The eighth tick sets white, stops the timer and calls
    ''' generujLiczby.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        If timer_migaka_kropki >= 7 Then
            Timer3.Stop()
            TextBox1.BackColor = Color.White
            Panel4_nieRes.BackColor = Color.White
            TextBox1.Text = "--"
            generujLiczby()
        Else
            If migawka = True Then
                TextBox1.BackColor = Color.FromArgb(192, 255, 192)
                Panel4_nieRes.BackColor = Color.FromArgb(192, 255, 192)
                TextBox1.Text = "--"
                migawka = False
            Else
                TextBox1.BackColor = Color.White
                Panel4_nieRes.BackColor = Color.White
                TextBox1.Text = "--"
                migawka = True
            End If
            timer_migaka_kropki += 1
        End If
    End Sub
    ''' <summary>
    ''' Asks for a new item at the current level, shown in TextBox1, and starts Timer2, which later
    ''' hides it.
    ''' </summary>
    Private Sub generujLiczby()
        DopasowanieSlowZdan_Class.WybierzSlowo(poziom, TextBox1)
        Timer2.Start()
    End Sub
    ''' <summary>
    ''' Like generujLiczby but shows the current item again, used for the second and third tries.
    ''' </summary>
    Private Sub powtorz()
        DopasowanieSlowZdan_Class.powtorz(TextBox1)
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Counts Timer2 ticks. The item stays visible for three intervals, then zaslon clears it and
    ''' the counter returns to 0 for the next item.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        If Timer2_ttik = 3 Then
            Timer2.Stop()
            zaslon()
            Timer2_ttik = 0
        End If
    End Sub

    ''' <summary>
    ''' Hides the item and opens input; Button1 and TextBox1 are enabled only here, so no answer can
    ''' be sent while the item is showing.
    ''' </summary>
    Private Sub zaslon()
        TextBox1.Text = ""
        Button1.Enabled = True
        TextBox1.Enabled = True
        TextBox1.Focus()
        TextBox1.Select()
    End Sub

    ''' <summary>
    ''' Tries left on the current item, from 3 down to 1; PictureBox11 and PictureBox12 turn tomato
    ''' as the first two are used.
    ''' </summary>
    Private szanse As Integer
    ''' <summary>
    ''' Whether Enter in TextBox1 submits; it is true from Button3 until the session ends.
    ''' </summary>
    Private zezwol As Boolean
    ''' <summary>
    ''' Checks the typed answer; TextBox1_KeyDown repeats the same steps for Enter, so a change here
    ''' must also be made there.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        If DopasowanieSlowZdan_Class.Sprawdz(TextBox1) = False Then

            ' The first and second misses on an item only mark a try as used and replay the same
            ' item through Niezgadal and Timer1.
            If szanse = 3 Then
                TextBox1.BackColor = Color.Tomato
                Panel4_nieRes.BackColor = Color.Tomato
                Niezgadal()
                PictureBox11.BackColor = Color.Tomato
                szanse -= 1
            ElseIf szanse = 2 Then
                TextBox1.BackColor = Color.Tomato
                Panel4_nieRes.BackColor = Color.Tomato
                Niezgadal()
                PictureBox12.BackColor = Color.Tomato
                szanse -= 1
            ElseIf szanse = 1 Then
                ' The third miss fails the item. While more than one failure remains, the answer
                ' is shown and a new item starts; otherwise the session ends.
                If maxbledy <> 1 Then
                    ' The level falls on every third consecutive failed item. dwabledy goes 0→1,
                    ' then 1→2; at 2 the level drops (only while poziom is above 4), the count
                    ' resets to 0 and is raised to 1, so the sixth consecutive failure drops it
                    ' again.
                    If dwabledy = 2 Then
                        If poziom > 4 Then
                            poziom -= 1
                        End If

                        powturzenia = 5
                        dwabledy = 0
                    End If
                    Label3.Text = (poziom - 3).ToString
                    dwabledy += 1

                    Panel4_nieRes.BackColor = Color.Tomato
                    TextBox1.BackColor = Color.Tomato
                    ' Shows the correct answer in red for one second; DoEvents before and after
                    ' Sleep repaints the colours and text, while the sleep itself blocks the UI.
                    TextBox1.Text = DopasowanieSlowZdan_Class.slowo.ToString
                    System.Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(1000)
                    System.Windows.Forms.Application.DoEvents()
                    maxbledy -= 1
                    Label1.Text = maxbledy.ToString

                    ' zgadl clears dwabledy, so the value is saved and restored to keep the run of
                    ' consecutive failures.
                    Dim bledy As Integer = dwabledy
                    zgadl()
                    dwabledy = bledy
                    szanse = 3
                    PictureBox11.BackColor = Color.LightGreen
                    PictureBox12.BackColor = Color.LightGreen
                    PictureBox13.BackColor = Color.LightGreen
                Else
                    ' Here maxbledy is 1, so with the starting value of 5 the fifth failed item
                    ' ends the session. Enter is ignored from now on, and the answer stays shown
                    ' under the end panel.
                    zezwol = False
                    TextBox1.Text = DopasowanieSlowZdan_Class.slowo.ToString
                    createEndPanel()
                End If
            End If
        Else
            ' A correct answer adds the displayed level as points, for example 3 at poziom 6.
            TextBox1.Enabled = False
            ' powturzenia starts at 5, and each correct answer at a level lowers it. The sixth
            ' correct answer finds 0, scores at the old level, raises the level and restarts the
            ' count. Failed items leave it unchanged; only a level drop resets it.
            If powturzenia = 0 Then
                punkty += (poziom - 3)
                Label7.Text = punkty.ToString
                poziom += 1
                Label3.Text = (poziom - 3).ToString
                Panel4_nieRes.BackColor = Color.LightGreen
                TextBox1.BackColor = Color.LightGreen
                System.Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(500)
                System.Windows.Forms.Application.DoEvents()
                powturzenia = 5
                zgadl()
            Else
                punkty += (poziom - 3)
                Label7.Text = punkty.ToString
                Panel4_nieRes.BackColor = Color.LightGreen
                TextBox1.BackColor = Color.LightGreen
                System.Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(500)
                System.Windows.Forms.Application.DoEvents()
                zgadl()
                powturzenia -= 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Replays the current item after a miss. It stops all three timers, clears and locks the box,
    ''' keeps the red for half a second, then starts Timer1 with the blink state reset.
    ''' </summary>
    Private Sub Niezgadal()
        TextBox1.Text = ""
        Timer1.Stop()
        Timer3.Stop()
        Timer2.Stop()
        TextBox1.Enabled = False
        timer_migaka_kropki = 0
        migawka = True
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(500)
        System.Windows.Forms.Application.DoEvents()
        Panel4_nieRes.BackColor = Color.White
        TextBox1.BackColor = Color.White
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Moves on to a new item. It resets the tries and their markers, clears dwabledy, locks the
    ''' box and starts Timer3 with the blink state reset.
    ''' </summary>
    Private Sub zgadl()
        dwabledy = 0
        TextBox1.Text = ""
        Timer1.Stop()
        Timer3.Stop()
        Timer2.Stop()
        szanse = 3
        PictureBox11.BackColor = Color.LightGreen
        PictureBox12.BackColor = Color.LightGreen
        PictureBox13.BackColor = Color.LightGreen
        TextBox1.Enabled = False
        timer_migaka_kropki = 0
        migawka = True
        Panel4_nieRes.BackColor = Color.White
        TextBox1.BackColor = Color.White

        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Same blink sequence as Timer3_Tick, but it ends by calling powtorz, so the same item is
    ''' shown again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If timer_migaka_kropki >= 7 Then
            Timer1.Stop()
            TextBox1.BackColor = Color.White
            Panel4_nieRes.BackColor = Color.White
            TextBox1.Text = "--"
            powtorz()
        Else
            If migawka = True Then
                TextBox1.BackColor = Color.FromArgb(192, 255, 192)
                Panel4_nieRes.BackColor = Color.FromArgb(192, 255, 192)
                TextBox1.Text = "--"
                migawka = False
            Else
                TextBox1.BackColor = Color.White
                Panel4_nieRes.BackColor = Color.White
                TextBox1.Text = "--"
                migawka = True
            End If
            timer_migaka_kropki += 1
        End If
    End Sub

    ''' <summary>
    ''' Marks Enter as handled in KeyPress, which stops a single-line TextBox from beeping; the
    ''' answer itself is handled in KeyDown.
    ''' </summary>
    Private Sub usuwanieBeep_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then e.Handled = True
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object,KeyPressevents As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' zezwol is checked only here, so Enter is ignored before Button3 and after the session
        ' ends; the steps below mirror Button1_Click.
        If zezwol Then
            Select Case KeyPressevents.KeyCode
                Case Keys.Enter
                    Button1.Enabled = False
                    If DopasowanieSlowZdan_Class.Sprawdz(TextBox1) = False Then

                        If szanse = 3 Then
                            TextBox1.BackColor = Color.Tomato
                            Panel4_nieRes.BackColor = Color.Tomato
                            Niezgadal()
                            PictureBox11.BackColor = Color.Tomato
                            szanse -= 1
                        ElseIf szanse = 2 Then
                            TextBox1.BackColor = Color.Tomato
                            Panel4_nieRes.BackColor = Color.Tomato
                            Niezgadal()
                            PictureBox12.BackColor = Color.Tomato
                            szanse -= 1
                        ElseIf szanse = 1 Then
                            If maxbledy <> 1 Then
                                If dwabledy = 2 Then
                                    If poziom > 4 Then
                                        poziom -= 1
                                    End If

                                    powturzenia = 5
                                    dwabledy = 0
                                End If
                                Label3.Text = (poziom - 3).ToString
                                dwabledy += 1

                                Panel4_nieRes.BackColor = Color.Tomato
                                TextBox1.BackColor = Color.Tomato
                                TextBox1.Text = DopasowanieSlowZdan_Class.slowo.ToString
                                System.Windows.Forms.Application.DoEvents()
                                Threading.Thread.Sleep(1000)
                                System.Windows.Forms.Application.DoEvents()
                                maxbledy -= 1
                                Label1.Text = maxbledy.ToString

                                Dim bledy As Integer = dwabledy
                                zgadl()
                                dwabledy = bledy
                                szanse = 3
                                PictureBox11.BackColor = Color.LightGreen
                                PictureBox12.BackColor = Color.LightGreen
                                PictureBox13.BackColor = Color.LightGreen
                            Else
                                zezwol = False
                                TextBox1.Text = DopasowanieSlowZdan_Class.slowo.ToString
                                createEndPanel()

                            End If
                        End If
                    Else
                        TextBox1.Enabled = False
                        If powturzenia = 0 Then
                            punkty += (poziom - 3)
                            Label7.Text = punkty.ToString
                            poziom += 1
                            Label3.Text = (poziom - 3).ToString
                            Panel4_nieRes.BackColor = Color.LightGreen
                            TextBox1.BackColor = Color.LightGreen
                            System.Windows.Forms.Application.DoEvents()
                            Threading.Thread.Sleep(500)
                            System.Windows.Forms.Application.DoEvents()
                            powturzenia = 5
                            zgadl()
                        Else
                            punkty += (poziom - 3)
                            Label7.Text = punkty.ToString
                            Panel4_nieRes.BackColor = Color.LightGreen
                            TextBox1.BackColor = Color.LightGreen
                            System.Windows.Forms.Application.DoEvents()
                            Threading.Thread.Sleep(500)
                            System.Windows.Forms.Application.DoEvents()
                            zgadl()
                            powturzenia -= 1
                        End If

                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick the answer font; Button3 disables this once a session starts.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            TextBox1.Font = FontDialog1.Font

            TextBox1.Location = New Point(0, (Panel4_nieRes.Height - TextBox1.Height) / 2)
        End If
    End Sub

    Private DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Ends the session. It disables Panel3, covers the control with a semi-transparent black panel
    ''' (alpha 100), centres the 276 by 382 summary panel on it and fills it through DodajTresc with
    ''' the score, then reports the result to a host form.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False
        Dim panel As New Panel
        With panel
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(panel)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((panel.Width - 276) / 2, (panel.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel.Controls.Add(panel_odpowiedzi2)

        'Generowanie całej zawartości
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "PzT_cwiczenie8")

        panel.BringToFront()

        ' Only the first open host form found in this order is updated: losowe_treningi, dzien28,
        ' dzien24, dzien19, dzien14, dzien11; their default instances are used. If none is open,
        ' nothing is reported.
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            ' A positive score is added to the host's total and list, and the best result for the
            ' exercise key is read before na_loadzie and then na_exicie receive the score and
            ' final level. A zero score, which means no correct answer, adds only the best result
            ' and a 0 entry.
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie8", poziom)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            ' In every branch the host's PictureBox2 is enabled with its next-exercise image once
            ' the result is recorded.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien28).Any Then
            If punkty > 0 Then
                dzien28.punkty_suma += punkty
                dzien28.ListaPunktow.Add(punkty)
                dzien28.Label3.Text = dzien28.punkty_suma
                dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie8", poziom)
            Else
                dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                dzien28.punkty_suma += 0
                dzien28.Label3.Text = dzien28.punkty_suma
                dzien28.ListaPunktow.Add(0)
            End If
            dzien28.PictureBox2.Enabled = True
            dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien24).Any Then
            If punkty > 0 Then
                dzien24.punkty_suma += punkty
                dzien24.ListaPunktow.Add(punkty)
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie8", poziom)
            Else
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                dzien24.punkty_suma += 0
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.ListaPunktow.Add(0)
            End If
            dzien24.PictureBox2.Enabled = True
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            If punkty > 0 Then
                dzien19.punkty_suma += punkty
                dzien19.ListaPunktow.Add(punkty)
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie8", poziom)
            Else
                dzien19.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                dzien19.punkty_suma += 0
                dzien19.Label3.Text = dzien19.punkty_suma
                dzien19.ListaPunktow.Add(0)
            End If
            dzien19.PictureBox2.Enabled = True
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien14).Any Then
            If punkty > 0 Then
                dzien14.punkty_suma += punkty
                dzien14.ListaPunktow.Add(punkty)
                dzien14.Label3.Text = dzien14.punkty_suma
                dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie8", poziom)
            Else
                dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                dzien14.punkty_suma += 0
                dzien14.Label3.Text = dzien14.punkty_suma
                dzien14.ListaPunktow.Add(0)
            End If
            dzien14.PictureBox2.Enabled = True
            dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of dzien11).Any Then
            If punkty > 0 Then
                dzien11.punkty_suma += punkty
                dzien11.ListaPunktow.Add(punkty)
                dzien11.Label3.Text = dzien11.punkty_suma
                dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie8", poziom)
            Else
                dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie8"))
                dzien11.punkty_suma += 0
                dzien11.Label3.Text = dzien11.punkty_suma
                dzien11.ListaPunktow.Add(0)
            End If
            dzien11.PictureBox2.Enabled = True
            dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label
    Private panel_odpowiedzi2 As New Panel
    ''' <summary>
    ''' Passed with data_najwiekszaZBazy and poziommax to na_loadzie, which createEndPanel calls
    ''' before na_exicie.
    ''' </summary>
    Private zapamietywanie_liczb_Daty As New List(Of DateTime)
    Private data_najwiekszaZBazy As DateTime
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private poziommax As Integer = 0
    ''' <summary>
    ''' Starts a session. It hides Button3, locks the font choice, turns on Enter, resets counters
    ''' and tries, and starts Timer3 for the first item.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Button3.Visible = False
        Button2.Enabled = False

        zezwol = True
        Button1.Enabled = False
        Timer1.Stop()
        Timer3.Stop()
        Timer2.Stop()
        ' Five failed items end the session, and with powturzenia at 5 the sixth correct answer
        ' raises the level.
        maxbledy = 5
        Label1.Text = maxbledy.ToString
        powturzenia = 5
        dwabledy = 0
        Label7.Text = punkty.ToString
        PictureBox11.BackColor = Color.LightGreen
        PictureBox12.BackColor = Color.LightGreen
        PictureBox13.BackColor = Color.LightGreen
        szanse = 3
        punkty = 0
        TextBox1.Enabled = False
        timer_migaka_kropki = 0
        migawka = True

        Label3.Text = (poziom - 3).ToString
        ' Only Timer3 is started; the first item appears after its eight ticks.
        Timer3.Start()


    End Sub
End Class
