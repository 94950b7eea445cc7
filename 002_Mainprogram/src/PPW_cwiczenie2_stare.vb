''' <summary>
''' Runs a timed round of a table exercise inside whatever container hosts the form, keeping the
''' form sized to that container. naStarcie or start sets the level, fills Panel3_nieRes through
''' generator_tabeli and centres it; start also runs both timers. Timer1 slides Panel8 one pixel
''' left per tick and, after 120 ticks, ends the round through PrzydzielPunkty. Timer2 waits five
''' ticks and then applies tworzzaslonke to the table. Refresh_mePytanie takes each yes/no answer,
''' adjusts the level and the running score, and builds the next table, sharing poziom, punkty and
''' valey with the other methods.
''' </summary>
Public Class PPW_cwiczenie2_stare

    ''' <summary>
    ''' Holds the container whose Resize event is currently hooked, so ParentChanged can unhook
    ''' exactly that one.
    ''' </summary>
    Private _lastParent As Control

    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Call resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Fills the parent's client area in both width and height, not only width; with no parent it
    ''' does nothing.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged

        ' The old container is unhooked first; otherwise, after a move, its resizes would still
        ' stretch this form to the wrong size.
        If (_lastParent IsNot Nothing) Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If (Me.Parent IsNot Nothing) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            Call resizeToParentWidth()
        End If
    End Sub


    Dim generator_tabeli As New poszerzaniePolaWidzenia_cwiczenie1_class2
    Dim tworzzaslonke As New zaslonka

    Dim poziom As Integer
    Dim licznikPoziomu As Integer
    Dim punkty As Integer
    ''' <summary>
    ''' Counts wrong answers since the last correct answer or level drop; Refresh_mePytanie lowers
    ''' the level when it reaches 2 and another wrong answer arrives.
    ''' </summary>
    Dim valey As Integer = 0

    Private Resizer As New Resizer
    ''' <summary>
    ''' Counts Timer2 ticks; it is reset to 0 at 5 and whenever a round ends.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Matches naStarcie except that the level comes from the argument and both timers are started
    ''' at the end.
    ''' </summary>
    Sub start(ByVal pz As Integer)
        Timer1.Stop()
        Timer2.Stop()

        Panel3_nieRes.Enabled = True

        poziom = pz
        Panel3_nieRes.Controls.Clear()

        Panel8.Location = New Point(0, 0)
        Label3.Text = poziom

        licznikPoziomu = 0
        valey = 0


        ' Equals tens digit plus one plus units digit for non-negative levels, e.g. level 23 gives
        ' 2 + 1 + 23 - 20 = 6 points.
        punkty = Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString

        '
        ' GENEROWANIE TABELI
        '

        If poszerzaniePolaWidzenia_cwiczenie2.RadioButton3.Checked = True Then
            ' Style 0 when RadioButton3 is checked, otherwise style 1; the call rebuilds the
            ' cleared panel's contents for this level.
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 0, poziom)
        Else
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 1, poziom)
        End If

        ' The division yields a Double that VB rounds when converting to Integer, e.g. (800 - 301)
        ' / 2 = 249.5 becomes 250.
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        Panel3_nieRes.Visible = True

        Timer1.Start()
        Timer2.Start()
    End Sub


    Private Sub PPW_cwiczenie2_stare_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Controls are scaled and the bottom-row panels repositioned only when the shared scale
        ' factor is not 1.
        If poszerzaniePolaWidzenia_cwiczenie2.proc <> 1 Then
            Call Resizer.FindAllControls(Me)
            Call Resizer.ResizeAllControlsproc(Me, poszerzaniePolaWidzenia_cwiczenie2.proc, poszerzaniePolaWidzenia_cwiczenie2.proc, False)
            Panel4.Location = New Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Panel4.Location.Y)
            Panel6.Location = New Point(Me.Width - Panel1.Width - Panel6.Width - 10, Panel4.Location.Y)
            Panel1.Location = New Point(Me.Width - Panel1.Width - 5, Panel4.Location.Y)
            Panel5.Location = New Point(2, 2)
        End If

        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        ' Lets pending layout and painting finish before the sound starts and the table is built.
        Application.DoEvents()

        ' My.Computer.Audio.Play defaults to background mode, so loading continues while the sound
        ' plays.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "deep_pon-xrikazen-7422_hifi.wav")
        Call Me.naStarcie()
    End Sub
    ''' <summary>
    ''' Prepares the first table but leaves both timers stopped, so Panel8 stays at (0,0) until a
    ''' timer is started elsewhere.
    ''' </summary>
    Private Sub naStarcie()
        Timer1.Stop()
        Timer2.Stop()

        Panel3_nieRes.Enabled = True

        ' Implicit conversion of the label text; text that is not numeric throws at this point.
        poziom = poszerzaniePolaWidzenia_cwiczenie2.Label11.Text
        Panel3_nieRes.Controls.Clear()

        Panel8.Location = New Point(0, 0)
        Label3.Text = poziom

        licznikPoziomu = 0
        valey = 0


        punkty = Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString

        '
        ' GENEROWANIE TABELI
        '

        If poszerzaniePolaWidzenia_cwiczenie2.RadioButton3.Checked = True Then
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 0, poziom)
        Else
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 1, poziom)
        End If

        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        Panel3_nieRes.Visible = True
    End Sub

    ' CWICZENIE tak nie
    Public Sub Refresh_me()
        ' Freezes the form and the Timer1 countdown while the question form is shown as a centred
        ' child control; Timer2 is left running.
        Me.Enabled = False
        Timer1.Stop()
        PytanieDoCwicznia2.TopLevel = False
        Me.Controls.Add(PytanieDoCwicznia2)
        PytanieDoCwicznia2.Location = New Point((Me.Width - PytanieDoCwicznia2.Width) / 2, (Me.Height - PytanieDoCwicznia2.Height) / 2)
        PytanieDoCwicznia2.Show()
        PytanieDoCwicznia2.BringToFront()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim point1 As New Point()
        point1 = Panel8.Location
        point1.X -= 1
        Panel8.Location = point1

        ' After 120 ticks from (0,0) the round ends: the table is disabled and cleared, points are
        ' awarded and both timers stop.
        If point1.X <= -120 Then
            Panel3_nieRes.Enabled = False

            Panel8.Location = New Point(0, 0)
            Call PrzydzielPunkty(punkty)
            valey = 0
            Timer1.Stop()
            Timer2.Stop()
            Timer2_ttik = 0
            Panel3_nieRes.Controls.Clear()
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        ' Fires once per Timer2 start, since the timer stops itself here.
        If Timer2_ttik = 5 Then
            Timer2.Stop()
            tworzzaslonke.TworzMigotka(Panel3_nieRes, 70, 1)
            Timer2_ttik = 0
        End If

    End Sub

    ''' <summary>
    ''' True raises the level; false may lower it; either way punkty grows by the new level's value
    ''' and a new table is built.
    ''' </summary>
    Public Sub Refresh_mePytanie(takNie As Boolean)


        If takNie = True Then
            Timer1.Start()
            Panel3_nieRes.Visible = False
            Panel3_nieRes.Controls.Clear()

            poziom += 1
            valey = 0
            Label3.Text = poziom
            punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
            Label2.Text = punkty.ToString

            ' WYGENEROWANIE NOWEJ TABELI
            If poszerzaniePolaWidzenia_cwiczenie2.RadioButton1.Checked = True Then ' CIASNA
                ' If neither RadioButton1 nor RadioButton2 is checked, no table is generated and
                ' the panel stays empty.
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 0, poziom) ' gdzie, ile wierszy (%), styl tabeli 0 - 3 style, poziom
            ElseIf poszerzaniePolaWidzenia_cwiczenie2.RadioButton2.Checked = True Then ' SZEROKA
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 1, poziom)
            End If

            Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
            Panel3_nieRes.Visible = True
            Timer2.Start()
        Else
            ' COFNIECIE SIE O POZIOM
            If valey = 2 Then
                ' Trace from valey 0: the first and second wrong answers make it 1 and 2, the
                ' third drops the level (never below 1) and leaves valey at 1.
                If poziom >= 2 Then
                    poziom -= 1
                End If
                valey = 0

            End If
            valey += 1
            Timer1.Start()
            Panel3_nieRes.Visible = False
            Panel3_nieRes.Controls.Clear()

            Label3.Text = poziom
            punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
            Label2.Text = punkty.ToString

            ' WYGENEROWANIE NOWEJ TABELI
            If poszerzaniePolaWidzenia_cwiczenie2.RadioButton1.Checked = True Then ' CIASNA
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 0, poziom)
            ElseIf poszerzaniePolaWidzenia_cwiczenie2.RadioButton2.Checked = True Then ' SZEROKA
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 70, 1, poziom)
            End If

            Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
            Panel3_nieRes.Visible = True
            Timer2.Start()
        End If
    End Sub

    ''' <summary>
    ''' The parameter hides the field of the same name; a score above the shared best updates the
    ''' best score, its label and its level and sets dobrze, then the score form is shown centred as
    ''' a child control.
    ''' </summary>
    Sub PrzydzielPunkty(ByVal punkty As Integer)

        If punkty > poszerzaniePolaWidzenia_cwiczenie2.najwiecejPunktow Then
            poszerzaniePolaWidzenia_cwiczenie2.najwiecejPunktow = punkty
            poszerzaniePolaWidzenia_cwiczenie2.Label10.Text = poszerzaniePolaWidzenia_cwiczenie2.najwiecejPunktow.ToString
            poszerzaniePolaWidzenia_cwiczenie2.lewel = poziom
            PPW_cwiczenie2_punkty.dobrze = True
        Else
            PPW_cwiczenie2_punkty.dobrze = False
        End If
        PPW_cwiczenie2_punkty.pkt = punkty
        PPW_cwiczenie2_punkty.TopLevel = False
        Me.Controls.Add(PPW_cwiczenie2_punkty)

        PPW_cwiczenie2_punkty.Location = New Point((Me.Width - PPW_cwiczenie2_punkty.Width) / 2, (Me.Height - PPW_cwiczenie2_punkty.Height) / 2)
        PPW_cwiczenie2_punkty.Show()
        PPW_cwiczenie2_punkty.BringToFront()

    End Sub

    Private Sub PictureBox1_noim_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1_noim.Click
        MsgBox("Opcja chwilowo niedostępna.")
    End Sub

End Class
