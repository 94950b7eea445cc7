' Runs a nine-square colour sequence game on a Windows Form. Timer1 plays a sequence from
' gra_w_kolory_logika.losowaLista by lighting and dimming squares on alternate ticks, then sets
' enableMouseClickPanel so the player may answer. Each answer, by mouse click or numpad key,
' lights the square, arms Timer2 to dim it, and passes the square number with Label15 and
' Label2_nieRes to sprawdzLiczbe. Loading reads saved progress through Wykresy_postepu_Class and
' sets up layout and the start level; PrzydzielPunkty records a new best score, and the exit
' button hands it back to na_exicie.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' Squares are numbered 1 to 9 in grid order: Panel13_nieRes (blue) is 1, Panel1_nieRes (red) is 2,
''' and Panel3_nieRes to Panel9_nieRes are 3 to 9. The load code, both input paths,
''' podswietlenieKoloru, zgaszenieKoloru and Timer2_Tick all use this mapping and must change
''' together.
''' </summary>
Public Class gra_w_kolory

    ''' <summary>
    ''' Holds the state shared by the timers and input handlers: the sequence in losowaLista, the
    ''' enableMouseClickPanel gate, lives and the level.
    ''' </summary>
    Private gra_w_kolory_logika As New gra_w_kolory_Class
    ''' <summary>
    ''' -1 means the window's original extended style has not been captured yet. The first
    ''' CreateParams read stores it so that it can be restored later.
    ''' </summary>
    Dim defaultEX As Integer = -1
    ''' <summary>
    ''' Compared with Forma_podstawowa.data after loading and passed back to na_exicie on exit.
    ''' </summary>
    Private data_najwiekszaZBazy As Date
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Filled at load. An empty list after loading is treated as a first run, and the information
    ''' panel is shown.
    ''' </summary>
    Dim dzialania_matematyczne_Daty As New List(Of Date)
    ''' <summary>
    ''' Best score of the session. Only PrzydzielPunkty raises it, and only for a strictly higher
    ''' result; at load it may be passed to Dodatkowo.
    ''' </summary>
    Public najwiecejPunktow As Integer = 0
    ''' <summary>
    ''' When this is above 0 after loading, the start level becomes 70% of it rounded down. For
    ''' example, 23 gives 16.
    ''' </summary>
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' Level at which the current best score was reached, saved by na_exicie.
    ''' </summary>
    Dim lewel As Integer

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If defaultEX = -1 Then defaultEX = cp.ExStyle
            If Not Me.DesignMode And Not Menu_glowne.imActive Then
                ' &H2000000 is WS_EX_COMPOSITED, which makes Windows paint the form and its
                ' children double-buffered and cuts flicker when many panels change colour. It is
                ' applied only outside the designer and while Menu_glowne.imActive is False;
                ' otherwise the captured original style is restored.
                cp.ExStyle = cp.ExStyle Or &H2000000
            Else
                cp.ExStyle = defaultEX
            End If
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Used only at load, and only when the form is below the 1100x680 reference size.
    ''' </summary>
    Dim Resizer As New Resizer
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim x As Integer

        x = (1118 - (Panel11.Width + Panel12.Width) + (Panel11.Width + Panel12.Width))


        ' When the form is smaller than the 1100x680 reference, one factor scales both axes so
        ' proportions are kept. If both sides are smaller, the smaller ratio is used. For example,
        ' 1000x600 gives 0.909 and 0.882, and 0.882 is chosen.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim zIDx As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then zIDx = Me.Width / 1100 Else zIDx = Me.Height / 680
            Else
                If Me.Width < 1100 Then
                    zIDx = Me.Width / 1100
                Else
                    zIDx = Me.Height / 680
                End If
            End If

            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, zIDx, zIDx, False)

            ' After scaling, Panel11 is re-anchored 10 pixels inside the right edge, keeping its
            ' scaled Y.
            Panel11.Location = New Point(Me.Width - Panel11.Width - 10, Panel11.Location.Y)
        End If
        ' Processes the window messages queued so far before colours and positions are set.
        Application.DoEvents()

        ' Alpha 25 is the dim "off" look of a square and alpha 255 the lit look. zgaszenieKoloru
        ' and Timer2_Tick restore exactly these off colours.
        Panel13_nieRes.BackColor = Color.FromArgb(25, Color.Blue)
        Panel1_nieRes.BackColor = Color.FromArgb(25, Color.Red)
        Panel3_nieRes.BackColor = Color.FromArgb(25, Color.Black)
        Panel4_nieRes.BackColor = Color.FromArgb(25, Color.Yellow)
        Panel5_nieRes.BackColor = Color.FromArgb(25, Color.Brown)
        Panel6_nieRes.BackColor = Color.FromArgb(25, Color.Indigo)
        Panel7_nieRes.BackColor = Color.FromArgb(25, Color.DeepPink)
        Panel8_nieRes.BackColor = Color.FromArgb(25, Color.Cyan)
        Panel9_nieRes.BackColor = Color.FromArgb(25, Color.Fuchsia)

        'odczyt danych
        Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_sekwencje", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)
        ' Centres Panel10 horizontally and vertically in the band between y=81 and the top of
        ' Panel15. For example, with Panel15 at y=600 and Panel10 100 high, y = (600-100-81)/2+81
        ' = 290.5, which is rounded when converted to Integer. The three lines below are placed
        ' from Panel10, so this line must come first.
        Panel10_nieRes.Location = New Point((Me.Width - Panel10_nieRes.Width) / 2, (Panel15.Location.Y - Panel10_nieRes.Height - 81) / 2 + 81)
        Panel23_nieRes.Location = New Point((Me.Width / 2) - (Panel10_nieRes.Width / 2) - 20 - Panel23_nieRes.Width, Panel10_nieRes.Location.Y)
        Panel14_nieRes.Location = New Point((Me.Width / 2) + (Panel10_nieRes.Width / 2) + 20, Panel10_nieRes.Location.Y)
        Panel15.Location = New Point(((Me.Width - Panel15.Width) / 2), Panel10_nieRes.Location.Y + Panel10_nieRes.Height + 20)

        ' Dodatkowo is called, and Label9 updated, only when the newest stored date equals
        ' Forma_podstawowa.data.
        If data_najwiekszaZBazy = Forma_podstawowa.data Then
            Wykresy_postepu_Class.Dodatkowo("dzialania_matematyczne_sekwencje", najwiecejPunktow)
            Label9.Text = najwiecejPunktow.ToString()
        End If


        'sprawdzanie czy pierwsze uruchomienie
        '============================================================================================================
        If dzialania_matematyczne_Daty.Count < 1 Then
            ' A Form must have TopLevel False before it can be added to another control's
            ' Controls; otherwise Windows Forms throws. The panel is then centred over this form
            ' and brought in front.
            informacje_sekwencje.TopLevel = False
            Me.Controls.Add(informacje_sekwencje)
            informacje_sekwencje.Location = New Point((Me.Width - informacje_sekwencje.Width) / 2, (Me.Height - informacje_sekwencje.Height) / 2)
            informacje_sekwencje.Show()
            informacje_sekwencje.BringToFront()
        End If

        '============================================================================================================
        If poziommax > 0 Then
            ' Math.Floor on the 0.7 product. For example, 10 gives 7, and the Double result is
            ' turned into text for the label.
            Label10.Text = Math.Floor(poziommax * 0.7)
        End If

        ' The panels are shown only after scaling and positioning are done, so they do not appear
        ' at their designer positions first.
        Panel12.Visible = True
        Panel11.Visible = True
        Panel14_nieRes.Visible = True
        Panel23_nieRes.Visible = True
        Panel15.Visible = True
        Panel10_nieRes.Visible = True

        ' My.Computer.Audio.Play plays in the background by default, and each new call stops the
        ' sound already playing.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\SwitchOn-SCOOB200-7374_hifi.wav")
    End Sub
    ''' <summary>
    ''' The square's sound plays even while input is blocked. Everything else happens only when
    ''' enableMouseClickPanel is True, and podswietlenieKoloru then plays the same sound again.
    ''' </summary>
    Private Sub Panel13_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel13_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\1.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(1)
            ' Timer2_Tick dims only the square stored here. A second pick before that tick
            ' replaces the first value.
            wybranykwadrat = 1
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(1, Label15, Label2_nieRes)
            ' Label15 is lowered after sprawdzLiczbe runs, so that call sees the count from before
            ' this pick. The text is converted to a number and back implicitly.
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    ''' <summary>
    ''' Square 2, with the same steps as square 1.
    ''' </summary>
    Private Sub Panel1_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel1_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\2.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(2)
            wybranykwadrat = 2
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(2, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel3_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel3_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\3.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(3)
            wybranykwadrat = 3
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(3, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel4_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel4_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\4.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(4)
            wybranykwadrat = 4
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(4, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel5_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel5_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\5.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(5)
            wybranykwadrat = 5
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(5, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel6_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel6_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\6.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(6)
            wybranykwadrat = 6
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(6, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel7_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel7_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\7.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(7)
            wybranykwadrat = 7
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(7, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel8_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel8_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\8.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(8)
            wybranykwadrat = 8
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(8, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    Private Sub Panel9_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel9_nieRes.MouseClick
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g2\9.wav")
        If gra_w_kolory_logika.enableMouseClickPanel = True Then
            Call podswietlenieKoloru(9)
            wybranykwadrat = 9
            Timer2.Start()
            gra_w_kolory_logika.sprawdzLiczbe(9, Label15, Label2_nieRes)
            Label15.Text = Label15.Text - 1
        End If
    End Sub
    ''' <summary>
    ''' Number of sequence entries lit so far in the current playback. The entry currently lit is
    ''' losowaLista(podswietlanie - 1).
    ''' </summary>
    Public podswietlanie As Integer = 0
    ''' <summary>
    ''' True means the next Timer1 tick lights the next entry or ends playback. False means it dims
    ''' the entry just lit.
    ''' </summary>
    Public podswietlZgas As Boolean = True

    ''' <summary>
    ''' Playback of n entries takes 2n+1 ticks. For the list [3, 7]: tick 1 lights 3 (podswietlanie
    ''' 1, Label15 +1), tick 2 dims 3, tick 3 lights 7, tick 4 dims 7. Tick 5 finds podswietlanie =
    ''' 2 = Count, resets it to 0, unblocks input and stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If podswietlZgas = True Then
            If podswietlanie = gra_w_kolory_logika.losowaLista.Count Then
                podswietlanie = 0
                gra_w_kolory_logika.enableMouseClickPanel = True
                ' Panel10 goes back to the (240, 240, 240) background when playback ends;
                ' PictureBox6 sets the same colour on TableLayoutPanel2.
                Panel10_nieRes.BackColor = Color.FromArgb(240, 240, 240)
                Timer1.Stop()
            Else
                podswietlanie = podswietlanie + 1
                podswietlZgas = False
                Label15.Text = Label15.Text + 1
                Try
                    podswietlenieKoloru(gra_w_kolory_logika.losowaLista(podswietlanie - 1))
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

            End If
        Else
            ' Uses the same index as the previous tick, so the entry just lit is the one dimmed.
            zgaszenieKoloru(gra_w_kolory_logika.losowaLista(podswietlanie - 1))
            podswietlZgas = True
        End If
    End Sub
    ''' <summary>
    ''' Public and shared by playback and player input. It plays the square's sound and makes its
    ''' panel fully opaque; a number outside 1 to 9 matches no case and changes nothing.
    ''' </summary>
    Public Sub podswietlenieKoloru(numerKoloru As Integer)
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
    ''' Restores the alpha-25 colour set at load, with no sound. A number outside 1 to 9 changes
    ''' nothing.
    ''' </summary>
    Private Sub zgaszenieKoloru(numerKoloru As Integer)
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
    ''' Square picked most recently by the player. It stays 0 until the first pick.
    ''' </summary>
    Dim wybranykwadrat As Integer = 0
    ''' <summary>
    ''' Runs once per pick. It dims the picked square and stops itself, so a lit square stays lit
    ''' for one Timer2 interval. A value outside 1 to 9 shows a message box instead.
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
    Dim przesuniecie As Integer
    Dim przesowaj As Integer = 0
    Dim aktualnaPozycja As Integer

    ''' <summary>
    ''' The numpad keys mirror the grid: NumPad7 is square 1 (top left) and NumPad3 is square 9
    ''' (bottom right). Numpad keys return True here, so no child control gets them. Other keys are
    ''' passed to OnKeyDown and then to the normal key processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' keyData includes modifier bits, so Shift or Ctrl plus a numpad key does not match here
        ' and takes the Else branch. With NumLock off, the numpad sends navigation keys, which
        ' also take that branch.
        If keyData = Keys.NumPad1 Or keyData = Keys.NumPad2 Or keyData = Keys.NumPad3 Or keyData = Keys.NumPad4 Or keyData = Keys.NumPad5 Or keyData = Keys.NumPad6 Or keyData = Keys.NumPad7 Or keyData = Keys.NumPad8 Or keyData = Keys.NumPad9 Then
            Select Case keyData
                Case Keys.NumPad7
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(1)
                        wybranykwadrat = 1
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(1, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    ' OnKeyDown is raised even when input is blocked, so KeyDown handlers see
                    ' every numpad press.
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad8
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(2)
                        wybranykwadrat = 2
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(2, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad9
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(3)
                        wybranykwadrat = 3
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(3, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad4
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(4)
                        wybranykwadrat = 4
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(4, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad5
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(5)
                        wybranykwadrat = 5
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(5, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad6
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(6)
                        wybranykwadrat = 6
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(6, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad1
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(7)
                        wybranykwadrat = 7
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(7, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad2
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(8)
                        wybranykwadrat = 8
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(8, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.NumPad3
                    If gra_w_kolory_logika.enableMouseClickPanel = True Then
                        Call podswietlenieKoloru(9)
                        wybranykwadrat = 9
                        Timer2.Start()
                        gra_w_kolory_logika.sprawdzLiczbe(9, Label15, Label2_nieRes)
                        Label15.Text = Label15.Text - 1
                    End If
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
            End Select
        Else
            Me.OnKeyDown(New KeyEventArgs(keyData))
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function


    'PRZYCISKI
    '==========================================================
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        ' Both timers are stopped first so that an unfinished playback or a pending dim from the
        ' last round cannot run in the new one.
        Timer1.Stop()
        Timer2.Stop()

        Me.Focus()
        TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)
        ' Label13_nieRes is reset to 0 at the start of each round.
        Label13_nieRes.Text = "0"
        ' The level and the three lives are set on the logic object before start is called, and
        ' Label2_nieRes is set to the same 3 so that the label matches zycia.
        gra_w_kolory_logika.Wpoziomu = Label10.Text
        gra_w_kolory_logika.zycia = 3
        gra_w_kolory_logika.start(Label9, Label15, Label10.Text)
        Label2_nieRes.Text = "3"
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")

    End Sub
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        ' Hands the best score, the stored date, the record key and the level of the best score to
        ' na_exicie, then refreshes the main menu, then closes this form.
        Wykresy_postepu_Class.na_exicie(najwiecejPunktow, data_najwiekszaZBazy, "dzialania_matematyczne_sekwencje", lewel)
        Menu_glowne.Refresh_form_techniki_mentalne()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Reopens the information panel the same way the first-run branch of Form1_Load does.
    ''' </summary>
    Private Sub PictureBox1_Click_1(sender As Object, e As EventArgs) Handles PictureBox1.Click
        informacje_sekwencje.TopLevel = False
        Me.Controls.Add(informacje_sekwencje)
        informacje_sekwencje.Location = New Point((Me.Width - informacje_sekwencje.Width) / 2, (Me.Height - informacje_sekwencje.Height) / 2)
        informacje_sekwencje.Show()
        informacje_sekwencje.BringToFront()
    End Sub
    Private Sub PictureBox4_Click_1(sender As Object, e As EventArgs) Handles PictureBox4.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' The label text is compared to a number by implicit conversion, so "50" = 50 is True.
        ' Together with the next handler, this keeps the level chosen by the buttons between 1 and
        ' 50.
        If Label10.Text = 50 Then
        Else
            Label10.Text = Label10.Text + 1
        End If

    End Sub
    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PictureBox2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' At 1 the level is left unchanged, so the down button never goes below 1.
        If Label10.Text = 1 Then
        Else
            Label10.Text = Label10.Text - 1
        End If

    End Sub

    Public Sub Przesunpanel(przesun As Integer)

    End Sub
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
    End Sub
    ''' <summary>
    ''' A result equal to the current best does not count as better: with a best of 12, a new 12
    ''' sets dobrze to False and keeps lewel. In both cases the result form is embedded, centred and
    ''' shown with pkt set to the new points.
    ''' </summary>
    Public Sub PrzydzielPunkty(punkty As Integer)
        If punkty > najwiecejPunktow Then
            najwiecejPunktow = punkty
            lewel = gra_w_kolory_logika.Wpoziomu
            Label9.Text = najwiecejPunktow.ToString()
            gra_w_kolory_punkty.dobrze = True
        Else
            gra_w_kolory_punkty.dobrze = False

        End If
        gra_w_kolory_punkty.pkt = punkty
        gra_w_kolory_punkty.TopLevel = False
        Me.Controls.Add(gra_w_kolory_punkty)
        gra_w_kolory_punkty.Location = New Point((Me.Width - gra_w_kolory_punkty.Width) / 2, (Me.Height - gra_w_kolory_punkty.Height) / 2)
        gra_w_kolory_punkty.Show()
        gra_w_kolory_punkty.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the level-entry form embedded and centred, with NumericUpDown1 preset to the current
    ''' level. Assigning a Value outside the control's Minimum..Maximum throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        Gra_w_kolory_wpro_poz.TopLevel = False
        Me.Controls.Add(Gra_w_kolory_wpro_poz)
        Gra_w_kolory_wpro_poz.Location = New Point((Me.Width - Gra_w_kolory_wpro_poz.Width) / 2, (Me.Height - Gra_w_kolory_wpro_poz.Height) / 2)
        Gra_w_kolory_wpro_poz.Show()
        Gra_w_kolory_wpro_poz.NumericUpDown1.Value = Label10.Text
        Gra_w_kolory_wpro_poz.BringToFront()

    End Sub
End Class
