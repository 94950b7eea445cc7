''' <summary>
''' A user control for a two-minute arrow game. It keeps itself sized to its parent's client area
''' and follows the control when it moves to a new parent. On load it scales its layout and works
''' out the highest level start() will accept. start() resets the clock and score, has
''' strzalki_Class build the board, and sends both panel clicks and arrow keys to strzalki_Class's
''' direction handlers. When Timer1 has ticked 120 times it disables input and calls koniecGry,
''' which shows a result overlay and, if a losowe_treningi form is open, adds the score to that
''' form's totals. start relies on maksymalnylewel, which is set in Load.
''' </summary>
Public Class Strzalki_gra
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Holds the parent whose Resize event is currently hooked, so that handler can be removed when
    ''' the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    Dim strzalki_Class As New strzalki_Class
    Dim zasoby As New Zasoby
    ''' <summary>
    ''' The cap on the level that start() accepts. It is computed in Load from the space above
    ''' Panel1_nieRes and from the control's width.
    ''' </summary>
    Dim maksymalnylewel As Integer = 0
    Dim Resizer As New Resizer
    Dim najwiecejPunktow As Integer = 0
    Dim dzialania_matematyczne_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As DateTime
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' Set to 0 in Load. It is subtracted in the row count and passed to GenerujGlownyKwadrat as an
    ''' offset.
    ''' </summary>
    Dim mojazmienna As Integer
    ''' <summary>
    ''' Elapsed seconds (licznik) and minutes (licznikMin) of the game clock. Both are zeroed by
    ''' start.
    ''' </summary>
    Dim licznik As Integer = 0
    Dim licznikMin As Integer = 0
    Dim zwernas As Boolean = True
    Dim kontroler As Integer = 0
    Dim panel_odpowiedzi2 As New Panel
    Dim label_11 As New Label
    Dim label_22 As New Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    Dim label_33 As New Label
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim pub_lewel As Integer

    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'It's possible we may be re-parented without the parent being  
        'resized (e.g., if the parent is location is changed at runtime) 
        'so we have to consider that when deciding when to resize. 
        resizeToParentWidth()
    End Sub

    Private Sub resizeToParentWidth()
        ' Fills the parent's whole client area, height as well as width. Left is pinned to 0 and
        ' Top is left unchanged.
        If (Not Me.Parent Is Nothing) Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' Unhooks the old parent first, so its later resizes no longer move this control and the
        ' handler is never attached twice.
        If (Not _lastParent Is Nothing) Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent
        If (Not Me.Parent Is Nothing) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    Private Sub strzalki_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The layout is designed for 1100x680 and is only ever scaled down. When both sides are
        ' short, the smaller ratio wins: 880x612 gives 0.8 against 0.9, so skala is 0.8.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim skala As Double
            If (Me.Width < 1100 And Me.Height < 680) Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    skala = Me.Width / 1100
                Else
                    skala = Me.Height / 680
                End If
            ElseIf Me.Width < 1100 Then
                skala = Me.Width / 1100
            Else
                skala = Me.Height / 680
            End If
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, skala, skala, False)
            ' Once scaled, these panels are pinned again at 2 or 5 px margins. Panel13 sits flush
            ' against the right edge of Panel1_nieRes, 5 px in.
            Panel16.Location = New System.Drawing.Point(2, 2)
            Panel9.Location = New System.Drawing.Point(5, 5)
            Panel13.Location = New System.Drawing.Point(Panel1_nieRes.Width - Panel13.Width - 5, 5)
        End If
        ' Centring happens whether or not the layout was scaled. Panel9 goes 5 px left of
        ' Panel11_nieRes and Panel13 5 px right of it, on Panel9's row. Example: width 1100,
        ' Panel11_nieRes 300 wide gives X 400; Panel9 100 wide gives 295; Panel13 goes to 705.
        Panel11_nieRes.Location = New System.Drawing.Point((Me.Width - Panel11_nieRes.Width) / 2, Panel11_nieRes.Location.Y)
        Panel9.Location = New System.Drawing.Point((Panel11_nieRes.Location.X) - Panel9.Width - 5, Panel9.Location.Y)
        Panel13.Location = New System.Drawing.Point((Panel11_nieRes.Location.X + Panel11_nieRes.Width + 5), Panel9.Location.Y)
        mojazmienna = 0
        Dim y, x As Integer
        ' y counts 50 px rows above Panel1_nieRes and x counts 50 px columns across the control.
        ' Example: Panel1_nieRes at Y 600 and width 1100 give y 12 and x 22. Comparing 7 with 18
        ' sets maksymalnylewel to 18.
        y = Math.Floor((Panel1_nieRes.Location.Y - mojazmienna) / 50)
        x = Math.Floor(Me.Width / 50)
        Panel13.Visible = True
        Panel9.Visible = True
        Panel11_nieRes.Visible = True

        If y - 5 > x - 4 Then
            maksymalnylewel = y - 5
        Else
            maksymalnylewel = x - 4
        End If
    End Sub

    Public Sub start(ByVal str As Integer)
        ' A requested level above the computed cap is silently lowered to the cap.
        If str > maksymalnylewel Then
            str = maksymalnylewel
        End If
        ' Counters and score are cleared before the board is built, so a replay starts at 00:00
        ' with zero points.
        licznik = 0
        licznikMin = 0
        strzalki_Class.punkty = 0
        strzalki_Class.do10razysztuka = 0

        ' Builds the board for the clamped level. Label3 is read again by createEndPanel as the
        ' result text.
        strzalki_Class.GenerujGlownyKwadrat(Panel7, str, Label3, Panel1_nieRes, mojazmienna)
        Panel3.Enabled = True
        Panel4.Enabled = True
        Panel5.Enabled = True
        Panel6.Enabled = True
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The four panels call the same strzalki_Class handlers that ProcessCmdKey uses for the
    ''' matching arrow keys, each passing its own panel.
    ''' </summary>
    Private Sub Panel3_Click(sender As System.Object, e As System.EventArgs) Handles Panel3.Click
        strzalki_Class.strzalkaLewo(Panel3)
    End Sub

    Private Sub Panel4_Click(sender As System.Object, e As System.EventArgs) Handles Panel4.Click
        strzalki_Class.strzalkagora(Panel4)
    End Sub

    Private Sub Panel5_Click(sender As System.Object, e As System.EventArgs) Handles Panel5.Click
        strzalki_Class.strzalkadol(Panel5)
    End Sub

    Private Sub Panel6_Click(sender As System.Object, e As System.EventArgs) Handles Panel6.Click
        strzalki_Class.strzalkaorawo(Panel6)
    End Sub

    ''' <summary>
    ''' Arrow keys are caught here because they would otherwise move focus. Other keys are passed to
    ''' OnKeyDown and then to the normal key processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Right Or keyData = Keys.Left Or
            keyData = Keys.Down Or keyData = Keys.Up Then
            Select Case keyData
                Case Keys.Right
                    strzalki_Class.strzalkaorawo(Panel6)
                    ' OnKeyDown is raised by hand so KeyDown subscribers still see arrow keys,
                    ' even though returning True consumes them here.
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.Down
                    strzalki_Class.strzalkadol(Panel5)
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.Left
                    strzalki_Class.strzalkaLewo(Panel3)
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                Case Keys.Up
                    strzalki_Class.strzalkagora(Panel4)
                    Me.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
            End Select
        Else
            Me.OnKeyDown(New KeyEventArgs(keyData))
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        licznik += 1
        ' On the 60th second the seconds reset to "00" and the minute advances. Both displays are
        ' padded to two digits: minute 1 shows "01".
        If licznik = 60 Then
            Label15.Text = "00"
            licznikMin += 1
            licznik = 0
            If licznikMin < 10 Then
                Label16.Text = "0" + licznikMin.ToString
            Else
                Label16.Text = licznikMin.ToString
            End If
        Else
            If licznik < 10 Then
                Label15.Text = "0" + licznik.ToString()
            Else
                Label15.Text = licznik.ToString()
            End If
        End If

        ' The game ends when licznikMin reaches 2, which is 120 ticks. The timer stops first so no
        ' further tick can run koniecGry again. The score is floored before conversion: 7.9
        ' becomes 7.
        If licznikMin = 2 Then
            Timer1.Stop()
            Panel7.Enabled = False
            koniecGry(CInt(Math.Floor(strzalki_Class.punkty)))
            Panel3.Enabled = False
            Panel4.Enabled = False
            Panel5.Enabled = False
            Panel6.Enabled = False
        Else
        End If
    End Sub

    ''' <summary>
    ''' Overlays the control with a docked panel of alpha 100 black and centres a 276x382 result
    ''' panel on it.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False
        Dim Panel14 As New Panel
        With (Panel14)
            .Dock = DockStyle.Fill
            .BackColor = (Color.FromArgb(100, Color.Black))
        End With
        Me.Controls.Add(Panel14)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New System.Drawing.Point((Panel14.Width - 276) / 2, (Panel14.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = (Color.FromArgb(85, 164, 235))
        End With
        Panel14.Controls.Add(panel_odpowiedzi2)
        ' Fills the result panel from Label3's text under the exercise key "TM_cwiczenie14".
        DzienneCwiczenia_class.DodajTresc(Label3.Text, panel_odpowiedzi2, "TM_cwiczenie14")
        ' Brought to the front so the overlay covers the board and its arrow panels.
        Panel14.BringToFront()

    End Sub
    Public Sub koniecGry(ByVal pkt As Integer)
        createEndPanel()

        ' Without an open losowe_treningi form, only the overlay is shown. Otherwise the score
        ' goes to that form's default instance.
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            ' A positive score is summed, listed and saved to progress. na_loadzie runs first with
            ' the date and level fields that na_exicie then receives. A zero or negative score
            ' adds 0 to the list and saves nothing.
            If pkt > 0 Then
                losowe_treningi.punkty_suma += pkt
                losowe_treningi.ListaPunktow.Add(pkt)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie14"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie14", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(pkt, data_najwiekszaZBazy, "TM_cwiczenie14", strzalki_Class.aktualnylewl)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie14"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            ' Turns on the form's next-exercise picture so the session can move on.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub
End Class
