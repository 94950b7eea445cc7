''' <summary>
''' Runs a colour-sequence memory round as a user control that keeps its parent's full client area
''' and scales itself at load. Timer1 plays the sequence in graWkolory.losowaLista by lighting and
''' then dimming numbered squares, and at the end it opens the enableMouseClickPanel gate. Mouse
''' clicks on the nine panels and numeric-keypad keys then light the chosen square, start Timer2 to
''' dim it, and pass the number to graWkolory.sprawdzLiczbe. Label15 goes up once for each square
''' shown and down once for each answer. createEndPanel covers the game with a result overlay and
''' credits the points to whichever host form, dzien6 or losowe_treningi, is open.
''' </summary>
Public Class dzien6_graWkolory
    ''' <summary>
    ''' Remembers which parent's Resize event is subscribed, so that handler can be removed when the
    ''' control moves to another container.
    ''' </summary>
    Private _lastParent As Control

    ''' <summary>
    ''' Game state shared by every handler: level (Wpoziomu), lives (zycia), the sequence
    ''' losowaLista and the enableMouseClickPanel gate that stops answers during playback.
    ''' </summary>
    Private graWkolory As New gra_w_kolory_Class

    ''' <summary>
    ''' createEndPanel passes this to na_loadzie first and then to na_exicie, so these two calls
    ''' share it.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim dzialania_matematyczne_Daty As New List(Of Date)

    Public najwiecejPunktow As Integer = 0
    Private przesuniecie As Integer
    Private przesowaj As Integer = 0
    Private aktualnaPozycja As Integer

    Private Resizer As New Resizer

    ''' <summary>
    ''' Count of sequence entries lit so far in the current playback. When it reaches
    ''' losowaLista.Count, playback ends and it goes back to 0.
    ''' </summary>
    Public podswietlanie As Integer = 0
    ''' <summary>
    ''' Playback phase flag. True means the next Timer1 tick lights the next square; False means the
    ''' tick dims the square just lit.
    ''' </summary>
    Public podswietlZgas As Boolean = True

    ''' <summary>
    ''' The square (1-9) the player picked most recently. Timer2_Tick and podswietlenieKoloru dim
    ''' this one.
    ''' </summary>
    Private wybranykwadrat As Integer = 0

    ''' <summary>
    ''' A single answer panel kept for the control's lifetime. Each createEndPanel call puts it into
    ''' a new overlay and fills it through DodajTresc.
    ''' </summary>
    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label

    Private DzienneCwiczenia_class As New DzienneCwiczenia_class


    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim poziommax As Integer = 0


    ''' <summary>
    ''' Handles the control's own Resize and, through the handler added in ParentChanged, the
    ''' parent's Resize too, so the control keeps filling its container.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub


    ''' <summary>
    ''' Does nothing while the control has no parent. Otherwise it pins Left to 0 and copies the
    ''' parent's client width and height.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' The old parent's handler is removed before the new one is added. Without that, a control
    ''' moved between containers would keep resizing on the old container's events. The immediate
    ''' resize fits the control before any parent Resize happens.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize

            resizeToParentWidth()
        End If
    End Sub
    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Gets a round ready without starting it. Stopping both timers ends any playback or pending
    ''' dim left from an earlier round. Label2_nieRes is set to 3, the same number Button1_Click
    ''' puts into zycia.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer)

        Timer1.Stop()
        Timer2.Stop()
        graWkolory.Wpoziomu = lewel
        TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)
        Label13_nieRes.Text = "0"
        Label2_nieRes.Text = "3"
    End Sub

    ''' <summary>
    ''' Hiding the button stops the round being started twice. Me.Focus gives this control keyboard
    ''' focus so keypad answers reach gra_w_kolory_KeyDown. label10 is a new label that this method
    ''' never adds to any Controls collection.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1_nieRes.Click
        Button1_nieRes.Visible = False
        Dim label10 As New Label
        Me.Focus()
        graWkolory.zycia = 3
        graWkolory.start(label10, Label15, graWkolory.Wpoziomu)
    End Sub

    Private Sub dzien6_graWkolory_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Design size is 1100x680. When both sides are smaller, the smaller of the two ratios is
        ' used. For example, 990x544 gives 0.9 and 0.8, so the scale is 0.8.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim scale As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    scale = Me.Width / 1100
                Else
                    scale = Me.Height / 680
                End If
            Else
                ' Only one side is below the design size here, so that side's ratio alone is used.
                ' For example, 1000x700 gives 1000/1100 ≈ 0.909.
                If Me.Width < 1100 Then
                    scale = Me.Width / 1100
                Else
                    scale = Me.Height / 680
                End If

            End If
            ' FindAllControls runs before ResizeAllControlsproc, and the same factor is passed for
            ' both axes so the layout keeps its proportions.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, scale, scale, False)
        End If


        ' Processes queued window messages before the colours and positions below are worked out
        ' from the current sizes.
        Application.DoEvents()


        ' Alpha 25 is the dim state of each square; 1 is Panel13 (blue), 2 is Panel1, and 3 to 9
        ' are Panel3 to Panel9. podswietlenieKoloru lights a square with alpha 255, and
        ' zgaszenieKoloru and Timer2_Tick restore these exact colours, so a colour change has to
        ' be made in all four places.
        Panel13_nieRes.BackColor = Color.FromArgb(25, Color.Blue)
        Panel1_nieRes.BackColor = Color.FromArgb(25, Color.Red)
        Panel3_nieRes.BackColor = Color.FromArgb(25, Color.Black)
        Panel4_nieRes.BackColor = Color.FromArgb(25, Color.Yellow)
        Panel5_nieRes.BackColor = Color.FromArgb(25, Color.Brown)
        Panel6_nieRes.BackColor = Color.FromArgb(25, Color.Indigo)
        Panel7_nieRes.BackColor = Color.FromArgb(25, Color.DeepPink)
        Panel8_nieRes.BackColor = Color.FromArgb(25, Color.Cyan)
        Panel9_nieRes.BackColor = Color.FromArgb(25, Color.Fuchsia)

        ' If Panel10 and Panel11 plus a 20 px gap don't fit, Panel10 is pinned 3 px from the top
        ' and Panel11 sits 10 px below it. Otherwise the pair is centred. For example, height 680
        ' with Panel10 400 and Panel11 100 gives y=(680-20-400-100)/2=80, and Panel11 goes at 500.
        If (Me.Height - (Panel10_nieRes.Height + Panel11.Height + 20)) < 0 Then
            Panel10_nieRes.Location = New Point((Me.Width - Panel10_nieRes.Width) / 2, 3)
            Panel11.Location = New Point((Me.Width - Panel11.Width) / 2, Panel10_nieRes.Location.Y + Panel10_nieRes.Height + 10)
        Else
            Panel10_nieRes.Location = New Point((Me.Width - Panel10_nieRes.Width) / 2, (Me.Height - 20 - Panel10_nieRes.Height - Panel11.Height) / 2)
            Panel11.Location = New Point((Me.Width - Panel11.Width) / 2, Panel10_nieRes.Location.Y + Panel10_nieRes.Height + 20)

        End If
        ' The side panels line up with Panel10's top, 20 px either side of it. For width 1100,
        ' Panel10 400 and Panel23 150, Panel23 goes at x=550-200-20-150=180 and Panel12 at
        ' x=550+200+20=770.
        Panel23_nieRes.Location = New Point(Me.Width / 2 - Panel10_nieRes.Width / 2 - 20 - Panel23_nieRes.Width, Panel10_nieRes.Location.Y)
        Panel12_nieRes.Location = New Point(Me.Width / 2 + Panel10_nieRes.Width / 2 + 20, Panel10_nieRes.Location.Y)



        ' Panel10 is made visible only after its final position is set.
        Panel10_nieRes.Visible = True
    End Sub

    ''' <summary>
    ''' Each of the nine answer handlers does the same work only while the gate is open. It lights
    ''' the square, records it in wybranykwadrat, starts Timer2 to dim it, lets sprawdzLiczbe judge
    ''' the number, then lowers the counter in Label15.
    ''' </summary>
    Private Sub Panel13_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel13_nieRes.MouseClick

        If graWkolory.enableMouseClickPanel = True Then
            My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\1.wav")
            podswietlenieKoloru(1)
            wybranykwadrat = 1
            Timer2.Start()
            graWkolory.sprawdzLiczbe(1, Label15, Label2_nieRes)
            ' The subtraction converts Label15's text to a number at run time, so the label must
            ' hold an integer string. For example, after a four-square playback the counter rose
            ' by 4, and four answers bring it back down.
            Label15.Text = (Label15.Text - 1)

        End If

    End Sub


    ''' <summary>
    ''' Same steps as Panel13_MouseClick for square 2. Here the sound plays before the gate check,
    ''' and podswietlenieKoloru plays it again.
    ''' </summary>
    Private Sub Panel1_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel1_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\2.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(2)
            wybranykwadrat = 2
            Timer2.Start()
            graWkolory.sprawdzLiczbe(2, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If
    End Sub

    Private Sub Panel3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\3.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(3)
            wybranykwadrat = 3
            Timer2.Start()
            graWkolory.sprawdzLiczbe(3, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If
    End Sub

    Private Sub Panel4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\4.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(4)
            wybranykwadrat = 4
            Timer2.Start()
            graWkolory.sprawdzLiczbe(4, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If
    End Sub

    Private Sub Panel5_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel5_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\5.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(5)
            wybranykwadrat = 5
            Timer2.Start()
            graWkolory.sprawdzLiczbe(5, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If
    End Sub


    Private Sub Panel6_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel6_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\6.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(6)
            wybranykwadrat = 6
            Timer2.Start()
            graWkolory.sprawdzLiczbe(6, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If
    End Sub

    Private Sub Panel7_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel7_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\7.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(7)
            wybranykwadrat = 7
            Timer2.Start()
            graWkolory.sprawdzLiczbe(7, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If
    End Sub

    Private Sub Panel8_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel8_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\8.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(8)
            wybranykwadrat = 8
            Timer2.Start()
            graWkolory.sprawdzLiczbe(8, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)


        End If

    End Sub

    Private Sub Panel9_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel9_nieRes.MouseClick

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\9.wav")
        If graWkolory.enableMouseClickPanel = True Then
            podswietlenieKoloru(9)
            wybranykwadrat = 9
            Timer2.Start()
            graWkolory.sprawdzLiczbe(9, Label15, Label2_nieRes)
            Label15.Text = (Label15.Text - 1)

        End If

    End Sub

    ''' <summary>
    ''' Playback takes 2n+1 ticks for n entries. With 3 entries, ticks 1, 3 and 5 light entries 0, 1
    ''' and 2, ticks 2, 4 and 6 dim them, and tick 7 sees podswietlanie=3, resets it, opens the
    ''' gate, restores Panel10's background and stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If podswietlZgas = True Then
            If podswietlanie = graWkolory.losowaLista.Count Then
                podswietlanie = 0
                graWkolory.enableMouseClickPanel = True
                Panel10_nieRes.BackColor = Color.FromArgb(240, 240, 240)
                Timer1.Stop()
            Else

                ' podswietlanie is incremented first, so the entry lit is index podswietlanie-1.
                podswietlanie += 1
                podswietlZgas = False
                Label15.Text += 1
                ' An error while lighting is shown in a message box. podswietlZgas is already
                ' False at that point, so the next tick still tries to dim that entry.
                Try
                    podswietlenieKoloru(graWkolory.losowaLista(podswietlanie - 1))

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

            End If

        Else
            ' podswietlanie was not changed since the lighting tick, so index podswietlanie-1 dims
            ' the same entry that was just lit.
            zgaszenieKoloru(graWkolory.losowaLista(podswietlanie - 1))
            podswietlZgas = True

        End If
    End Sub
    ''' <summary>
    ''' Lights square numerKoloru at full alpha and plays its sound. Any number outside 1-9 changes
    ''' no square, though a pending Timer2 dim is still carried out first.
    ''' </summary>
    Sub podswietlenieKoloru(ByVal numerKoloru As Integer)
        ' A square still waiting for Timer2 is dimmed now, and Timer2 is stopped so the next Start restarts it.
        If Timer2.Enabled Then
            zgaszenieKoloru(wybranykwadrat)
            Timer2.Stop()
        End If
        Select Case numerKoloru
            Case 1
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\1.wav")
                Panel13_nieRes.BackColor = Color.FromArgb(255, Color.Blue)
            Case 2
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\2.wav")
                Panel1_nieRes.BackColor = Color.FromArgb(255, Color.Red)
            Case 3
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\3.wav")
                Panel3_nieRes.BackColor = Color.FromArgb(255, Color.Black)
            Case 4
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\4.wav")
                Panel4_nieRes.BackColor = Color.FromArgb(255, Color.Yellow)
            Case 5
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\5.wav")
                Panel5_nieRes.BackColor = Color.FromArgb(255, Color.Brown)
            Case 6
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\6.wav")
                Panel6_nieRes.BackColor = Color.FromArgb(255, Color.Indigo)
            Case 7
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\7.wav")
                Panel7_nieRes.BackColor = Color.FromArgb(255, Color.DeepPink)
            Case 8
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\8.wav")
                Panel8_nieRes.BackColor = Color.FromArgb(255, Color.Cyan)
            Case 9
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\9.wav")
                Panel9_nieRes.BackColor = Color.FromArgb(255, Color.Fuchsia)
        End Select
    End Sub
    ''' <summary>
    ''' Restores square numerKoloru to its alpha-25 colour. Numbers outside 1-9 are ignored.
    ''' </summary>
    Private Sub zgaszenieKoloru(ByVal numerKoloru As Integer)
        Select Case numerKoloru
            Case 1
                Panel13_nieRes.BackColor = Color.FromArgb(25, Color.Blue)
            Case 2
                Panel1_nieRes.BackColor = Color.FromArgb(25, Color.Red)
            Case 3
                Panel3_nieRes.BackColor = Color.FromArgb(25, Color.Black)
            Case 4
                Panel4_nieRes.BackColor = Color.FromArgb(25, Color.Yellow)
            Case 5
                Panel5_nieRes.BackColor = Color.FromArgb(25, Color.Brown)
            Case 6
                Panel6_nieRes.BackColor = Color.FromArgb(25, Color.Indigo)
            Case 7
                Panel7_nieRes.BackColor = Color.FromArgb(25, Color.DeepPink)
            Case 8
                Panel8_nieRes.BackColor = Color.FromArgb(25, Color.Cyan)
            Case 9
                Panel9_nieRes.BackColor = Color.FromArgb(25, Color.Fuchsia)
        End Select
    End Sub

    ''' <summary>
    ''' Works as a one-shot: it dims the square the player picked and then stops itself, so each
    ''' answer restarts the interval. Any value outside 1-9 brings up a message box instead.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Select Case wybranykwadrat
            Case 1
                Panel13_nieRes.BackColor = Color.FromArgb(25, Color.Blue)
            Case 2
                Panel1_nieRes.BackColor = Color.FromArgb(25, Color.Red)
            Case 3
                Panel3_nieRes.BackColor = Color.FromArgb(25, Color.Black)
            Case 4
                Panel4_nieRes.BackColor = Color.FromArgb(25, Color.Yellow)
            Case 5
                Panel5_nieRes.BackColor = Color.FromArgb(25, Color.Brown)
            Case 6
                Panel6_nieRes.BackColor = Color.FromArgb(25, Color.Indigo)
            Case 7
                Panel7_nieRes.BackColor = Color.FromArgb(25, Color.DeepPink)
            Case 8
                Panel8_nieRes.BackColor = Color.FromArgb(25, Color.Cyan)
            Case 9
                Panel9_nieRes.BackColor = Color.FromArgb(25, Color.Fuchsia)
            Case Else
                MsgBox("coś nie tak")
        End Select
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Keypad rows map onto the squares from the top down: 7, 8 and 9 pick squares 1-3, 4, 5 and 6
    ''' pick squares 4-6, and 1, 2 and 3 pick squares 7-9. Each key then runs the same steps as the
    ''' matching panel click, with no sound played here before the lighting.
    ''' </summary>
    Private Sub gra_w_kolory_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.NumPad7
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(1)
                    wybranykwadrat = 1
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(1, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad8
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(2)
                    wybranykwadrat = 2
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(2, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad9
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(3)
                    wybranykwadrat = 3
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(3, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad4
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(4)
                    wybranykwadrat = 4
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(4, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad5
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(5)
                    wybranykwadrat = 5
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(5, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad6
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(6)
                    wybranykwadrat = 6
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(6, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad1
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(7)
                    wybranykwadrat = 7
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(7, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad2
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(8)
                    wybranykwadrat = 8
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(8, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If
            Case Keys.NumPad3
                If graWkolory.enableMouseClickPanel = True Then
                    podswietlenieKoloru(9)
                    wybranykwadrat = 9
                    Timer2.Start()
                    graWkolory.sprawdzLiczbe(9, Label15, Label2_nieRes)
                    Label15.Text = (Label15.Text - 1)

                End If

        End Select
    End Sub
    Public Sub Przesunpanel(ByVal przesun As Integer)

    End Sub

    ''' <summary>
    ''' Disables the board and lays a 100-alpha black overlay over the whole control. It centres
    ''' panel_odpowiedzi2 on the overlay, fills it through DodajTresc and then credits the points to
    ''' the open host form.
    ''' </summary>
    Public Sub createEndPanel(ByVal punkty As Integer)
        Panel10_nieRes.Enabled = False

        Dim panel_screen As New Panel
        With panel_screen
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(panel_screen)

        Dim p_odp As Panel = panel_odpowiedzi2


        With p_odp
            .Size = New Size(276, 382)
            ' The 276x382 box is centred on the overlay. On an overlay of 1100x680 it goes at
            ' (412, 149).
            .Location = New Point((panel_screen.Width - 276) / 2, (panel_screen.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel_screen.Controls.Add(panel_odpowiedzi2)
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "dzialania_matematyczne_sekwencje")


        ' A newly added control sits at the back of the z-order, so the overlay must be brought to
        ' the front to cover the game panels.
        panel_screen.BringToFront()

        ' dzien6 is checked first. If neither host form is open, no points are recorded and
        ' PictureBox2 is not touched.
        If Application.OpenForms().OfType(Of dzien6)().Any Then
            ' Only a positive score is added to the total and stored through
            ' Wykresy_postepu_Class. MaksymalnaIloscPkt is read before na_loadzie and na_exicie
            ' run.
            If punkty > 0 Then
                dzien6.punkty_suma += punkty
                dzien6.ListaPunktow.Add(punkty)

                dzien6.Label3.Text = dzien6.punkty_suma
                dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_sekwencje"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_sekwencje", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_sekwencje", graWkolory.Wpoziomu)
            Else
                dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_sekwencje"))
                dzien6.punkty_suma += 0
                dzien6.Label3.Text = dzien6.punkty_suma
                dzien6.ListaPunktow.Add(0)
            End If

            ' Enabling PictureBox2 with the nastepnecwi_nm image lets the host form move on once
            ' this exercise has ended.
            dzien6.PictureBox2.Enabled = True
            dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any Then
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)

                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_sekwencje"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_sekwencje", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_sekwencje", graWkolory.Wpoziomu)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_sekwencje"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If

            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub


End Class
