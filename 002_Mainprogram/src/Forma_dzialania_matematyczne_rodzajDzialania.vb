''' <summary>
''' Runs a timed arithmetic drill. zadanie11_TM generates each task into labels, and the player
''' picks one of four answers with the arrow keys. Timer1 polls the answer labels' colours and hands
''' a success to Timer4 (level up, level-weighted fraction of a point added) or a failure to Timer2
''' (level down, possible deduction); both then generate a new task. Timer3 drives a minutes:seconds
''' clock, and at three minutes it ends the round with a results overlay and reports the score to
''' whichever training form is open. start sets the starting level used by Load and Button1 (1 if
''' never called), Button1 begins the round, and the control keeps itself sized to its parent's
''' client area.
''' </summary>
Public Class Forma_dzialania_matematyczne_rodzajDzialania

    ''' <summary>
    ''' Handles both this control's own Resize and, through the AddHandler in the ParentChanged
    ''' handler, the parent's Resize. Either event pulls the control back to the parent's client
    ''' area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Does nothing while there is no parent. Left is reset to 0 but Top is left as it is.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Not (Me.Parent Is Nothing) Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Parent whose Resize event is currently subscribed. It is kept so the handler can be removed
    ''' when the control moves to another parent or is detached.
    ''' </summary>
    Private _lastParent As Control

    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' Unsubscribing first stops an old parent from resizing this control after it has moved,
        ' and avoids a second subscription when ParentChanged fires again.
        If Not (_lastParent Is Nothing) Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        _lastParent = Parent
        If Not (Me.Parent Is Nothing) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Sizes at once, since the new parent may not raise Resize until later.
            Call resizeToParentWidth()
        End If
    End Sub
    Dim dzialania_matematyczne_Daty As New List(Of System.DateTime)
    Dim data_najwiekszaZBazy As DateTime
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim najwiecejPunktow As Integer = 0
    Dim poziommax As Integer = 0
    Dim lewel As Integer
    Dim zadanie11_TM As New zadanie11_TM
    ''' <summary>
    ''' Starting level set by start and read by Load, dodajCyfry and Button1; it stays 1 if start is
    ''' never called.
    ''' </summary>
    Dim publicznyLewel As Integer = 1
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Seconds within the current minute, advanced by Timer3 and wrapped at 60.
    ''' </summary>
    Dim licznik As Integer = 0
    ''' <summary>
    ''' Whole minutes elapsed; the round ends when this reaches 3.
    ''' </summary>
    Dim licznikMin As Integer = 0
    ''' <summary>
    ''' Score kept as a fraction. It is floored whenever shown or reported, so several correct
    ''' answers may be needed for one visible point.
    ''' </summary>
    Dim licznik_punktacji As Double = 0
    ''' <summary>
    ''' Current level, passed to generujIloscWierszy for every new task during a round; raised on a
    ''' correct answer and lowered on a wrong one.
    ''' </summary>
    Public licznik_poziomu As Integer = 1
    ''' <summary>
    ''' Result box reused by every call to createEndPanel; each call places it inside a new dimming
    ''' overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel

    Public Sub start(ByVal levl As Integer)

        publicznyLewel = levl

    End Sub

    ''' <summary>
    ''' The start argument is not read. The task is generated at publicznyLewel, not at the running
    ''' licznik_poziomu.
    ''' </summary>
    Public Sub dodajCyfry(ByVal start As Integer)
        zadanie11_TM.generujIloscWierszy(Label2, Label4, Label18, publicznyLewel, Label13, Label7, Label8, Label14)
    End Sub

    Private Sub cwiczenie11_wyborRodzajuMatematycznego_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The layout is designed for 1100 x 680. When both sides are smaller, the smaller ratio is
        ' used, e.g. 990 x 544 gives 0.8 rather than 0.9. When only one side is smaller, that
        ' side's ratio is used. Nothing is ever scaled up.
        If Me.Width < 1100 Or Me.Height < 680 Then

            Dim skala As Double

            If Me.Width < 1100 And Me.Height < 680 Then

                If (Me.Width / 1100) <= (Me.Height / 680) Then

                    skala = Me.Width / 1100

                Else
                    skala = Me.Height / 680
                End If

            Else
                If Me.Width < 1100 Then
                    skala = Me.Width / 1100
                Else
                    skala = Me.Height / 680
                End If

            End If

            ' Hands the form to Resizer with the same factor for both axes, so proportions are
            ' kept. Panel4 is then pinned near the top-left corner.
            Call Resizer.FindAllControls(Me)
            Call Resizer.ResizeAllControlsproc(Me, skala, skala, False)
            Panel4.Location = New System.Drawing.Point(2, 2)
        End If
        ' Processes pending window messages before fonts are generated and Panel1 is centred on
        ' the form's current size.
        Application.DoEvents()

        zadanie11_TM.generator_fontow(Label2, Label4, Label18)
        ' Centres Panel1; for example, a 1100 x 680 form and an 800 x 500 panel give (150, 90).
        Panel1.Location = New System.Drawing.Point((Me.Width - Panel1.Width) / 2, (Me.Height - Panel1.Height) / 2)
        zadanie11_TM.generujIloscWierszy(Label2, Label4, Label18, publicznyLewel, Label13, Label7, Label8, Label14)

        Dim img_left, img_down, img_up, img_right As Bitmap
        img_left = My.Resources.keybord_button_arrow_left
        img_down = My.Resources.keybord_button_arrow_down
        img_up = My.Resources.keybord_button_arrow_up
        img_right = My.Resources.keybord_button_arrow_right
        ' Pixels of exactly this red become transparent, so each arrow shows over what is behind
        ' it; StretchImage then fits it to its PictureBox.
        img_left.MakeTransparent(Color.FromArgb(237, 28, 36))
        img_down.MakeTransparent(Color.FromArgb(237, 28, 36))
        img_right.MakeTransparent(Color.FromArgb(237, 28, 36))
        img_up.MakeTransparent(Color.FromArgb(237, 28, 36))
        ArrowLeft.SizeMode = PictureBoxSizeMode.StretchImage
        ArrowDown.SizeMode = PictureBoxSizeMode.StretchImage
        ArrowRight.SizeMode = PictureBoxSizeMode.StretchImage
        ArrowUp.SizeMode = PictureBoxSizeMode.StretchImage
        ArrowLeft.Image = img_left
        ArrowDown.Image = img_down
        ArrowRight.Image = img_right
        ArrowUp.Image = img_up
        Me.Panel1.Visible = True
        ' Focus lets arrow keys reach this form's ProcessCmdKey.
        Me.Focus()

    End Sub
    ''' <summary>
    ''' Right picks Label14, Down Label8, Up Label7 and Left Label13. The label's Name, not its
    ''' text, tells whether it is the right answer ("prawda"), which selects PB_prawda or PB_falsz.
    ''' Timer1 then decides the outcome from the answer labels' colours. Returning True consumes the
    ''' key, and every other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Right Or keyData = Keys.Left Or keyData = Keys.Down Or keyData = Keys.Up Then
            Select Case keyData
                Case Keys.Right

                    If Label14.Name = "prawda" Then
                        zadanie11_TM.PB_prawda(Label14, Nothing)
                    Else
                        zadanie11_TM.PB_falsz(Label14, Nothing)

                    End If
                    ' KeyDown is raised by hand because a key consumed here would otherwise never
                    ' reach KeyDown handlers.
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.Down

                    If Label8.Name = "prawda" Then
                        zadanie11_TM.PB_prawda(Label8, Nothing)
                    Else
                        zadanie11_TM.PB_falsz(Label8, Nothing)
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.Up

                    If Label7.Name = "prawda" Then
                        zadanie11_TM.PB_prawda(Label7, Nothing)
                    Else
                        zadanie11_TM.PB_falsz(Label7, Nothing)
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.Left

                    If Label13.Name = "prawda" Then
                        zadanie11_TM.PB_prawda(Label13, Nothing)
                    Else
                        zadanie11_TM.PB_falsz(Label13, Nothing)
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
            End Select
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If


    End Function

    ''' <summary>
    ''' Checks the labels in the four answer panels. A green label tints Panel1 green and starts
    ''' Timer4 (correct); a red one tints it tomato and starts Timer2 (wrong). Every green check
    ''' runs before any red one, so if both colours are present, both timers start and the tomato
    ''' tint remains.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        For Each control As Object In Panel7.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Green Then
                    Panel1.BackColor = Color.Green
                    Timer4.Start()

                End If
            End If
        Next

        For Each control As Object In Panel5.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Green Then
                    Panel1.BackColor = Color.Green
                    Timer4.Start()

                End If
            End If
        Next
        For Each control As Object In Panel6.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Green Then
                    Panel1.BackColor = Color.Green
                    Timer4.Start()

                End If
            End If
        Next
        For Each control As Object In Panel11.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Green Then
                    Panel1.BackColor = Color.Green
                    Timer4.Start()

                End If
            End If
        Next

        For Each control As Object In Panel7.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Red Then
                    Panel1.BackColor = Color.Tomato
                    Timer2.Start()

                End If
            End If
        Next

        For Each control As Object In Panel5.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Red Then
                    Panel1.BackColor = Color.Tomato
                    Timer2.Start()

                End If
            End If
        Next
        For Each control As Object In Panel6.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Red Then
                    Panel1.BackColor = Color.Tomato
                    Timer2.Start()
                    ' The scan stops at the first red label in Panel6 or Panel11. The Panel7 and
                    ' Panel5 loops keep going but only repeat the same tint and timer start.
                    Exit Sub
                End If
            End If
        Next
        For Each control As Object In Panel11.Controls
            If TypeOf (control) Is Label Then
                If control.BackColor = Color.Red Then
                    Panel1.BackColor = Color.Tomato
                    Timer2.Start()
                    Exit Sub
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Each tick counts one second. Both labels show two digits, e.g. 7 seconds as "07"; on the
    ''' 60th tick the seconds show "00" and the minute advances.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        licznik += 1
        If licznik = 60 Then
            Label15.Text = "00"
            licznikMin += 1
            licznik = 0

            If licznikMin < 10 Then
                Label16.Text = "0" & licznikMin.ToString
            Else
                Label16.Text = licznikMin.ToString

            End If
        Else
            If licznik < 10 Then
                Label15.Text = "0" & licznik.ToString
            Else
                Label15.Text = licznik.ToString

            End If

        End If


        ' After 180 ticks every timer stops and input is disabled before the results are shown.
        If licznikMin = 3 Then
            'czy operator ma jeszcze czas, ilość punktów
            Timer3.Stop()
            Timer2.Stop()
            Timer1.Stop()
            Timer4.Stop()
            Panel1.Enabled = False
            ' The floored score is turned into a string and converted back to Integer for
            ' createEndPanel, so 7.82 is reported as 7.
            Dim licznik_punktacji_zaokraglone As Double = Math.Floor(licznik_punktacji)

            createEndPanel(licznik_punktacji_zaokraglone.ToString)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Stopping first makes one wrong answer count once instead of on every interval.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        ' The level drops by one but never from 1 to 0: 4 becomes 3, while 1 stays 1.
        If (licznik_poziomu - 1) <> 0 Then
            licznik_poziomu -= 1
        End If

        ' The penalty uses the already lowered level and is taken only if the score stays above 1.
        ' At level 3 it is 4/55 ≈ 0.073, so 1.05 is kept unchanged while 2.5 becomes about 2.427.
        If (licznik_punktacji - ((1 + licznik_poziomu) / 55)) > 1 Then
            licznik_punktacji -= ((1 + licznik_poziomu) / 55)
        End If
        zadanie11_TM.generujIloscWierszy(Label2, Label4, Label18, licznik_poziomu, Label13, Label7, Label8, Label14)
        Label3.Text = Math.Floor(licznik_punktacji).ToString
        ' Restores the neutral blue after Timer1's tomato tint.
        Panel1.BackColor = Color.FromArgb(85, 164, 235)
        Label1.Text = licznik_poziomu.ToString

    End Sub

    ''' <summary>
    ''' Handles one correct answer. The reward is weighted by the level before it is raised: at
    ''' level 10 it is 11/55 = 0.2, so five correct answers add one shown point.
    ''' </summary>
    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        Panel1.BackColor = Color.FromArgb(85, 164, 235)
        licznik_punktacji += ((1 + licznik_poziomu) / 55)
        Label3.Text = Math.Floor(licznik_punktacji).ToString
        licznik_poziomu += 1
        zadanie11_TM.generujIloscWierszy(Label2, Label4, Label18, licznik_poziomu, Label13, Label7, Label8, Label14)
        Label1.Text = licznik_poziomu.ToString

    End Sub

    ''' <summary>
    ''' Starts a round: clock and score are reset, and play restarts at the starting level with a
    ''' fresh task. Then the colour-polling Timer1 and the clock Timer3 start; Timer2 and Timer4 are
    ''' started only by Timer1.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Panel1.Enabled = True
        Button1.Visible = False
        licznik = 0
        licznikMin = 0
        Panel30.Enabled = True
        Me.Focus()
        licznik_punktacji = 0
        licznik_poziomu = publicznyLewel
        Label1.Text = licznik_poziomu.ToString
        zadanie11_TM.generujIloscWierszy(Label2, Label4, Label18, licznik_poziomu, Label13, Label7, Label8, Label14)
        Timer1.Start()
        Timer3.Start()
    End Sub

    Dim _label11, _label222, _label333 As New Label
    Dim zapamietywanie_liczb_Daty As New List(Of System.DateTime)
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class

    ''' <summary>
    ''' Dims the whole control with a half-transparent black overlay, centres the 276 x 382 result
    ''' box in it and lets DzienneCwiczenia_class fill the box for this exercise's key. The score
    ''' then goes to the first open host form, checked in the order losowe_treningi, dzien21,
    ''' dzien24, dzien27, dzien30, through that form's default instance; if none is open, only the
    ''' overlay is shown.
    ''' </summary>
    Public Sub createEndPanel(ByVal punkty As Integer)
        Panel1.Enabled = False

        Dim panel_tlo_odpowiedzi As New Panel
        With panel_tlo_odpowiedzi
            .Dock = DockStyle.Fill
            ' Alpha 100 of 255 lets the exercise show through the overlay.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With

        Me.Controls.Add(panel_tlo_odpowiedzi)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New System.Drawing.Point((panel_tlo_odpowiedzi.Width - 276) / 2, (panel_tlo_odpowiedzi.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel_tlo_odpowiedzi.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "TM_cwiczenie11")

        ' A newly added control sits at the back of the z-order, so the overlay is brought above
        ' the controls already on the form.
        panel_tlo_odpowiedzi.BringToFront()

        If Application.OpenForms.OfType(Of losowe_treningi)().Any Then
            ' A positive score is added to the host's total and list, then the progress history is
            ' loaded and the new result saved. A score of 0 or less adds 0 to the list and saves
            ' nothing. Either way, the exercise's best score is added to najlepszeWyniki before
            ' any saving.
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie11", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "TM_cwiczenie11", licznik_poziomu)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            ' Enables the host's next-exercise button.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien21)().Any Then
            If punkty > 0 Then
                dzien21.punkty_suma += punkty
                dzien21.ListaPunktow.Add(punkty)
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie11", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "TM_cwiczenie11", licznik_poziomu)
            Else
                dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                dzien21.punkty_suma += 0
                dzien21.Label3.Text = dzien21.punkty_suma
                dzien21.ListaPunktow.Add(0)
            End If
            dzien21.PictureBox2.Enabled = True
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien24)().Any Then
            If punkty > 0 Then
                dzien24.punkty_suma += punkty
                dzien24.ListaPunktow.Add(punkty)
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie11", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "TM_cwiczenie11", licznik_poziomu)
            Else
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                dzien24.punkty_suma += 0
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.ListaPunktow.Add(0)
            End If
            dzien24.PictureBox2.Enabled = True
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien27)().Any Then
            If punkty > 0 Then
                dzien27.punkty_suma += punkty
                dzien27.ListaPunktow.Add(punkty)
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie11", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "TM_cwiczenie11", licznik_poziomu)
            Else
                dzien27.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                dzien27.punkty_suma += 0
                dzien27.Label3.Text = dzien27.punkty_suma
                dzien27.ListaPunktow.Add(0)
            End If
            dzien27.PictureBox2.Enabled = True
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien30)().Any Then
            If punkty > 0 Then
                dzien30.punkty_suma += punkty
                dzien30.ListaPunktow.Add(punkty)
                dzien30.Label3.Text = dzien30.punkty_suma
                dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie11", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "TM_cwiczenie11", licznik_poziomu)
            Else
                dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie11"))
                dzien30.punkty_suma += 0
                dzien30.Label3.Text = dzien30.punkty_suma
                dzien30.ListaPunktow.Add(0)
            End If
            dzien30.PictureBox2.Enabled = True
            dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If


    End Sub

    ''' <summary>
    ''' Label2 and Label18 always switch font together so both sides of the equation keep one size.
    ''' The text is measured in the larger font, or in the label's own font until generator_fontow
    ''' has set it.
    ''' </summary>
    Private Sub Label18_TextChanged(sender As Object, e As System.EventArgs) Handles Label18.TextChanged
        Dim text As String = Label18.Text
        Dim etykieta_width As Integer = Label18.Width
        Dim czcionka As Font = If(zadanie11_TM.font2, Label18.Font)
        Dim tx_width As Integer = TextRenderer.MeasureText(text, czcionka).Width


        ' With a 300-pixel label, text measuring 320 switches both labels to font3; text of 300 or
        ' less keeps font2.
        If tx_width > etykieta_width Then
            Label2.Font = zadanie11_TM.font3
            Label18.Font = zadanie11_TM.font3
        Else
            Label2.Font = zadanie11_TM.font2
            Label18.Font = zadanie11_TM.font2

        End If

    End Sub

    ''' <summary>
    ''' Works like Label18_TextChanged but measures Label2's text against Label18's width, so both
    ''' labels are held to one width limit.
    ''' </summary>
    Private Sub Label2_TextChanged(sender As Object, e As EventArgs) Handles Label2.TextChanged

        Dim text As String = Label2.Text
        Dim etykieta_width As Integer = Label18.Width
        Dim czcionka As Font = If(zadanie11_TM.font2, Label2.Font)
        Dim tx_width As Integer = TextRenderer.MeasureText(text, czcionka).Width


        If tx_width > etykieta_width Then
            Label2.Font = zadanie11_TM.font3
            Label18.Font = zadanie11_TM.font3
        Else
            Label2.Font = zadanie11_TM.font2
            Label18.Font = zadanie11_TM.font2

        End If
    End Sub
End Class
