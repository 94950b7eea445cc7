''' <summary>
''' Runs a word-memory exercise inside a control that keeps itself sized to its parent. Timer1 shows
''' a list of words one per tick, then the player judges each test word as already seen (Button1 or
''' Left arrow) or new (Button3 or Right arrow). A correct answer runs a two-tick feedback cycle on
''' Timer2 and a wrong one runs it on Timer3, and both share the true_b, false_b and bloker flags
''' with the key handler. Words answered as new are appended to the word list, so later test words
''' are checked against them too. After three wrong answers an end panel is overlaid and the floored
''' score is reported to whichever training host form is open.
''' </summary>
Public Class PZT_listyslowDoZapamietania_cw
    ''' <summary>
    ''' Handles both this control's own Resize and, through the handler attached in ParentChanged,
    ''' the parent's Resize, so either event refits the control.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Pins the control to the left edge and copies the parent's client size; with no parent it
    ''' does nothing.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Parent.ClientSize.Width
            Me.Height = Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Parent whose Resize event currently has a handler attached, kept so the handler can be
    ''' detached when the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        'handler so find when layout event leaves originall parent ie. Layouit during a window changge of tabpage
        If _lastParent IsNot Nothing Then
            ' Detaching first stops the old parent's resizes from still resizing this control
            ' after it has moved.
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fits at once, because the new parent raises Resize only when its own size changes.
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Word helper holding mojeslowa; it generates the words and picks each test word through
    ''' wybierzSlowo.
    ''' </summary>
    Dim cwiczenie10_listaslow_class As New cwiczenie10_listaslow_class
    ''' <summary>
    ''' Remaining wrong answers: set to 3 when a game starts, reduced by one per wrong answer, and
    ''' the game ends at 0.
    ''' </summary>
    Dim szanse As Integer = 0
    ''' <summary>
    ''' Kept as a Double because each correct answer adds 0.5; the display and the reports use its
    ''' floor, so 3 correct answers show 1.
    ''' </summary>
    Dim punkty As Double
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As DateTime
    Dim poziommax As Integer = 0
    Dim poziom As Integer
    Dim DzisiejszyNajlepszyWynik As Integer = 0
    ''' <summary>
    ''' Level passed to generujGre at game start and to na_exicie at the end; set by start and
    ''' raised by 1 on each correct answer.
    ''' </summary>
    Public lewel As Integer = 0

    ''' <summary>
    ''' Index of the next word Timer1 shows during the presentation phase.
    ''' </summary>
    Dim licznik As Integer = 0
    Dim Resizer As New Resizer


    Private Sub PZT_listyslowDoZapamietania_cw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Content is scaled down when the control is smaller than the 1100 x 680 layout. When both
        ' sides are smaller the smaller ratio wins, so 990 x 544 gives 0.9 against 0.8 and uses
        ' 0.8. The same factor is applied to both axes.
        If Me.Width < 1100 Or Me.Height < 680 Then

            Dim value As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100 <= Me.Height / 680) Then
                    value = Me.Width / 1100
                Else
                    value = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    value = Me.Width / 1100
                Else
                    value = Me.Height / 680
                End If
            End If

            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, value, value, False)

        End If
      
        ' Processes pending window messages before the panel positions below are computed from the
        ' current sizes.
        Application.DoEvents()
        ' Panel3 is centred horizontally and placed half its own height above the vertical centre;
        ' with Me.Height 680 and Panel3.Height 200 its top is (680 - 200) / 2 - 100 = 140.
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, (Me.Height - Panel3.Height) / 2 - Panel3.Height / 2)
        ' Panel15 is centred 18 pixels below Panel3, and the next two lines put Panel9 and Panel14
        ' 18 pixels below Panel15, aligned to its left and right edges.
        Panel15.Location = New Point((Me.Width - Panel15.Width) / 2, Panel3.Location.Y + Panel3.Height + 18)
        Panel9.Location = New Point(Panel15.Location.X, Panel15.Location.Y + Panel15.Height + 18)
        Panel14.Location = New Point(Panel15.Location.X + (Panel15.Width - Panel14.Width), Panel15.Location.Y + Panel15.Height + 18)
        Panel15.Visible = True
        Panel9.Visible = True
        Panel14.Visible = True
        Panel3.Visible = True
        Dim bm1_2 As Bitmap
        Dim bm2_2 As Bitmap
        bm1_2 = My.Resources.keybord_button_arrow_left
        bm2_2 = My.Resources.keybord_button_arrow_right

        ' Pixels of exactly this colour become transparent in the arrow images.
        bm1_2.MakeTransparent(Color.FromArgb(237, 28, 36))
        bm2_2.MakeTransparent(Color.FromArgb(237, 28, 36))
        ArrowLeft.SizeMode = PictureBoxSizeMode.StretchImage
        ArrowRight.SizeMode = PictureBoxSizeMode.StretchImage
        ArrowLeft.Image = bm1_2
        ArrowRight.Image = bm2_2

        ' Called once at load, before any game starts; each game later calls generujGre with
        ' lewel.
        cwiczenie10_listaslow_class.generujSlowa()

       
    End Sub
    ''' <summary>
    ''' Sets the level used by generujGre, so it must be called before Button4 is clicked to take
    ''' effect for that game.
    ''' </summary>
    Public Sub start(ByVal pzg As Integer)
        lewel = pzg
    End Sub
    ''' <summary>
    ''' Starts a game: resets the word index, chances and score, locks the font button and lets
    ''' Timer1 present the words. Button4 is hidden, so one control instance runs only one game.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Button4.Visible = False
        cwiczenie10_listaslow_class.generujGre(lewel)
        licznik = 0
        Label3.BackColor = Color.YellowGreen
        szanse = 3
        punkty = 0
        Label7.Text = punkty.ToString
        Label5.Text = szanse.ToString
        Button2.Enabled = False
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Set on the tick that shows the get-ready text, so the following tick ends the presentation
    ''' instead of repeating that text.
    ''' </summary>
    Dim test1 As Boolean
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Once every word has been shown, one tick shows the get-ready text and the next stops the
        ' timer, unlocks answering and shows the first test word from wybierzSlowo.
        If licznik >= cwiczenie10_listaslow_class.mojeslowa.Count Then
            If test1 = False Then
                Label3.Text = "Przygotuj się"
                Label3.BackColor = Color.SkyBlue
                test1 = True
            Else
                Timer1.Stop()
                Label3.BackColor = Color.White
                Button3.Enabled = True
                bloker = True
                Button1.Enabled = True
                Label3.Text = cwiczenie10_listaslow_class.wybierzSlowo(Label3).ToString
            End If

        Else
            test1 = False
            Label3.Text = cwiczenie10_listaslow_class.mojeslowa(licznik)
            licznik += 1
        End If
    End Sub
    ''' <summary>
    ''' Set when an answer is judged. On the first tick of Timer2 or Timer3 the flag is set, so only
    ''' the colour changes and the flag is cleared; the second tick applies the result.
    ''' </summary>
    Dim true_b As Boolean
    Dim false_b As Boolean
    ''' <summary>
    ''' True only while a test word is waiting for an answer; the arrow-key path checks it so a word
    ''' cannot be answered again while a feedback timer runs.
    ''' </summary>
    Dim bloker As Boolean
    ''' <summary>
    ''' Answer "seen before": right when the shown word is already in mojeslowa. Nothing is added to
    ''' the list here.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Button3.Enabled = False
        bloker = False
        If cwiczenie10_listaslow_class.mojeslowa.Contains(Label3.Text.ToString) = True Then

            true_b = True
            Timer2.Start()

        Else

            false_b = True
            Timer3.Start()

        End If
        ' Moves focus from the now-disabled buttons back to the control.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Answer "new": right when the shown word is not in mojeslowa. The word is appended in both
    ''' branches, so it counts as seen for later test words, and a word already present is added a
    ''' second time.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Button1.Enabled = False
        Button3.Enabled = False
        bloker = False
        If cwiczenie10_listaslow_class.mojeslowa.Contains(Label3.Text.ToString) <> True Then

            true_b = True
            Timer2.Start()
            cwiczenie10_listaslow_class.mojeslowa.Add(Label3.Text.ToString)
        Else

            false_b = True
            Timer3.Start()
            cwiczenie10_listaslow_class.mojeslowa.Add(Label3.Text.ToString)
        End If
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Correct-answer feedback over two ticks. The first turns the label green and raises lewel.
    ''' The second adds half a point, shows the floored score, stops the timer, shows the next word
    ''' and re-enables answering.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        If true_b = True Then
            Label3.BackColor = Color.YellowGreen
            lewel += 1
        Else
            punkty += 0.5
            ' After 0.5, 1.0 and 1.5 points the label shows 0, 1 and 1.
            Label7.Text = Math.Floor(punkty).ToString
            Timer2.Stop()
            Label3.Text = cwiczenie10_listaslow_class.wybierzSlowo(Label3).ToString
            bloker = True
            Button1.Enabled = True
            Button3.Enabled = True
        End If
        true_b = False
    End Sub

    ''' <summary>
    ''' Wrong-answer feedback over two ticks. The first turns the label tomato. The second takes one
    ''' chance, stops the timer and shows the next word, then either ends the game or re-enables
    ''' answering.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        If false_b = True Then
            Label3.BackColor = Color.Tomato
        Else
            szanse -= 1
            Label5.Text = szanse.ToString
            Timer3.Stop()
            Label3.Text = cwiczenie10_listaslow_class.wybierzSlowo(Label3).ToString

            ' At zero chances, bloker and the answer buttons are not restored, so answering stays
            ' locked. The end panel is shown and the score goes to the first open host form in the
            ' order below; only that one is updated.
            If szanse = 0 Then
                createEndPanel()

                If Application.OpenForms().OfType(Of losowe_treningi).Any Then
                    ' With a positive score the floored points are added to the host's total and
                    ' list, the best result from MaksymalnaIloscPkt is recorded before na_loadzie
                    ' and na_exicie run, and na_exicie gets the floored score and the final lewel.
                    ' A score of 0.5 passes this test but records 0 points. With 0 points only the
                    ' best result and a 0 entry are recorded, and na_exicie is not called.
                    If punkty > 0 Then
                        losowe_treningi.punkty_suma += Math.Floor(punkty)
                        losowe_treningi.ListaPunktow.Add(Math.Floor(punkty))
                        losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                        losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        losowe_treningi.punkty_suma += 0
                        losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                        losowe_treningi.ListaPunktow.Add(0)
                    End If
                    ' Enables the host's next-exercise picture and sets its image.
                    losowe_treningi.PictureBox2.Enabled = True
                    losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien30).Any Then
                    If punkty > 0 Then
                        dzien30.punkty_suma += Math.Floor(punkty)
                        dzien30.ListaPunktow.Add(Math.Floor(punkty))
                        dzien30.Label3.Text = dzien30.punkty_suma
                        dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        dzien30.punkty_suma += 0
                        dzien30.Label3.Text = dzien30.punkty_suma
                        dzien30.ListaPunktow.Add(0)
                    End If
                    dzien30.PictureBox2.Enabled = True
                    dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien27).Any Then
                    If punkty > 0 Then
                        dzien27.punkty_suma += Math.Floor(punkty)
                        dzien27.ListaPunktow.Add(Math.Floor(punkty))
                        dzien27.Label3.Text = dzien27.punkty_suma
                        dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        dzien27.punkty_suma += 0
                        dzien27.Label3.Text = dzien27.punkty_suma
                        dzien27.ListaPunktow.Add(0)
                    End If
                    dzien27.PictureBox2.Enabled = True
                    dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien23).Any Then
                    If punkty > 0 Then
                        dzien23.punkty_suma += Math.Floor(punkty)
                        dzien23.ListaPunktow.Add(Math.Floor(punkty))
                        dzien23.Label3.Text = dzien23.punkty_suma
                        dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        dzien23.punkty_suma += 0
                        dzien23.Label3.Text = dzien23.punkty_suma
                        dzien23.ListaPunktow.Add(0)
                    End If
                    dzien23.PictureBox2.Enabled = True
                    dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien20).Any Then
                    If punkty > 0 Then
                        dzien20.punkty_suma += Math.Floor(punkty)
                        dzien20.ListaPunktow.Add(Math.Floor(punkty))
                        dzien20.Label3.Text = dzien20.punkty_suma
                        dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        dzien20.punkty_suma += 0
                        dzien20.Label3.Text = dzien20.punkty_suma
                        dzien20.ListaPunktow.Add(0)
                    End If
                    dzien20.PictureBox2.Enabled = True
                    dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien15).Any Then
                    If punkty > 0 Then
                        dzien15.punkty_suma += Math.Floor(punkty)
                        dzien15.ListaPunktow.Add(Math.Floor(punkty))
                        dzien15.Label3.Text = dzien15.punkty_suma
                        dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        dzien15.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        dzien15.punkty_suma += 0
                        dzien15.Label3.Text = dzien15.punkty_suma
                        dzien15.ListaPunktow.Add(0)
                    End If
                    dzien15.PictureBox2.Enabled = True
                    dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien13).Any Then
                    If punkty > 0 Then
                        dzien13.punkty_suma += Math.Floor(punkty)
                        dzien13.ListaPunktow.Add(Math.Floor(punkty))
                        dzien13.Label3.Text = dzien13.punkty_suma
                        dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "PzT_cwiczenie9", lewel)
                    Else
                        dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie9"))
                        dzien13.punkty_suma += 0
                        dzien13.Label3.Text = dzien13.punkty_suma
                        dzien13.ListaPunktow.Add(0)
                    End If
                    dzien13.PictureBox2.Enabled = True
                    dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                End If
                ' Font changes are allowed again once the game is over.
                Button2.Enabled = True
                Label3.BackColor = Color.Tomato
            Else
                bloker = True
                Button1.Enabled = True
                Button3.Enabled = True
            End If
        End If
        false_b = False
    End Sub
    ''' <summary>
    ''' Right arrow mirrors Button3 and Left arrow mirrors Button1, but only while bloker is True.
    ''' The key is always passed on to the base handler as well, so the arrows are not consumed
    ''' here.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Right
                If bloker = True Then
                    Button1.Enabled = False
                    Button3.Enabled = False

                    If cwiczenie10_listaslow_class.mojeslowa.Contains(Label3.Text.ToString) <> True Then

                        true_b = True
                        Timer2.Start()
                        cwiczenie10_listaslow_class.mojeslowa.Add(Label3.Text.ToString)
                    Else

                        false_b = True
                        Timer3.Start()
                        cwiczenie10_listaslow_class.mojeslowa.Add(Label3.Text.ToString)
                    End If
                    bloker = False
                End If
            Case Keys.Left
                If bloker = True Then
                    Button1.Enabled = False
                    Button3.Enabled = False
                    If cwiczenie10_listaslow_class.mojeslowa.Contains(Label3.Text.ToString) = True Then

                        true_b = True
                        Timer2.Start()

                    Else

                        false_b = True
                        Timer3.Start()

                    End If
                    bloker = False
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The font is applied only when the dialog is not cancelled; a size above 36 is replaced
        ' by the same family and style at 36.
        If Not FontDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            If FontDialog1.Font.Size > 36 Then

                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 36, FontDialog1.Font.Style)
                Label3.Font = FontDialog1.Font

            Else
                Label3.Font = FontDialog1.Font
            End If
        End If
    End Sub
    ''' <summary>
    ''' Disables Panel3 and covers the whole control with a black overlay at alpha 100, then centres
    ''' the 276 x 382 result panel on it. On a 1100 x 680 overlay its corner lands at (412, 149).
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False
        Dim ModalPanel As New Panel
        With ModalPanel
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added before the result panel is positioned, so its docked size already
        ' matches the control when the centre is computed.
        Me.Controls.Add(ModalPanel)
        'panel_odpowiedzi2
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point(CInt((ModalPanel.Width - 276) / 2), CInt((ModalPanel.Height - 382) / 2))
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        ModalPanel.Controls.Add(panel_odpowiedzi2)
        ' Fills the result panel through DodajTresc with the floored score and this exercise's
        ' key.
        DzienneCwiczenia_class.DodajTresc(Math.Floor(punkty), panel_odpowiedzi2, "PzT_cwiczenie9")
        ' Brought to front so the overlay covers the panels behind it.
        ModalPanel.BringToFront()
    End Sub
    ''' <summary>
    ''' Single result panel created with the control, moved onto the overlay by createEndPanel.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _label_111 As New Label
    Dim _label_22 As New Label
    Dim _label_33 As New Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class

End Class
