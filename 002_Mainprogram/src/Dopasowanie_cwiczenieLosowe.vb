''' <summary>
''' Runs a timed two-minute exercise whose board is built by dopasowywanie_Class, and keeps itself
''' sized to whatever container hosts it. Load scales the layout, reads progress data and derives
''' the highest level. start then builds the first board and starts the timer, and reaktywacja
''' rebuilds the board when called. When the timer reaches two minutes the panels are locked and
''' createEndPanel shows the score. If the losowe_treningi form is open, createEndPanel also adds
''' the score to that form's totals.
''' </summary>
Public Class Dopasowanie_cwiczenieLosowe
    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be detached when
    ''' the control moves to another parent.
    ''' </summary>
    Dim _lastParent As Control

    ''' <summary>
    ''' Handles both this control's own Resize and, through AddHandler, the current parent's Resize.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    Private Sub resizeToParentWidth()
        If Not Me.Parent Is Nothing Then
            Me.Left = 0
            ' Only Left is reset; Top is left as is, while width and height copy the parent's
            ' client area.
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub


    Private Sub Osiagniecia_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged
        ' Detaching from the old parent first stops a former parent's resizes from still
        ' stretching this control.
        If Not _lastParent Is Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent

        If Not Me.Parent Is Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Resizes at once so the control fills the new parent without waiting for its next
            ' resize.
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Current difficulty passed to GenerujGlownyKwadrat; start sets it and reaktywacja raises it,
    ''' both capped at maxlevel.
    ''' </summary>
    Dim lewel As Int32 = 0

    Dim dopasowywanie_Class As New dopasowywanie_Class
    Dim maxlevel As Integer

    Dim mojastala As Integer

    Dim Resizer As New Resizer

    ''' <summary>
    ''' True advances the level by one unless already at maxlevel, e.g. 4 becomes 5 and 5 stays 5;
    ''' either way the board is regenerated at the resulting level.
    ''' </summary>
    Sub reaktywacja(taknie As Boolean)
        If taknie = True Then
            If lewel <> maxlevel Then
                lewel += 1
            End If
            dopasowywanie_Class.GenerujGlownyKwadrat(Panel7, lewel, Panel3, Panel4, Panel5, Panel6, Panel1_nieRes, mojastala)
        Else
            dopasowywanie_Class.GenerujGlownyKwadrat(Panel7, lewel, Panel3, Panel4, Panel5, Panel6, Panel1_nieRes, mojastala)
        End If

    End Sub

    Private Sub dopasowanie_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'resize    
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim mnoznik As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                ' When both sides are too small, the smaller ratio wins, e.g. 880x612 gives 0.8 and
                ' 0.9, so 0.8 is used.
                If Me.Width / 1100 <= Me.Height / 680 Then
                    mnoznik = Me.Width / 1100
                Else
                    mnoznik = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    mnoznik = Me.Width / 1100
                Else
                    mnoznik = Me.Height / 680
                End If
            End If
            ' Controls are collected before scaling, and the same factor is used for both axes so
            ' proportions are kept.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, mnoznik, mnoznik, False)

            'poprawki inne
            Panel6.Location = New Point(2, 2)     'panel z odpowiedzia
            Panel9.Location = New Point(5, 5)     'panel top- ramki skuteczne i timer
            ' Right-aligns the score panel 5 pixels from the edge of Panel1_nieRes, whose width
            ' scaling may have changed.
            Panel13.Location = New Point(Panel1_nieRes.Width - Panel13.Width - 5, 5)     'panel top-wyniki i niespraiwedliwonsci
        End If

        ' Processes pending messages so the scaled layout is handled before the progress data is
        ' read.
        Application.DoEvents()

        Wykresy_postepu_Class.na_loadzie("TM_cwiczenie13", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)

        ' Depends on where Panel1_nieRes sits after scaling, e.g. Y = 300 gives 300 / 30 / 2 = 5;
        ' any Y below 60 gives 0.
        maxlevel = Math.Floor(Panel1_nieRes.Location.Y / 30 / 2)

        mojastala = 0

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\SwitchOn-SCOOB200-7374_hifi.wav")
    End Sub

    Sub start(pzom As Integer)
        lewel = pzom
        ' A requested level above maxlevel is clamped, e.g. start(9) with maxlevel 5 plays at
        ' level 5; lower values pass unchanged.
        If lewel > maxlevel Then
            lewel = maxlevel
        End If

        ' Re-enabled because a finished round leaves these panels disabled.
        Panel3.Enabled = True
        Panel4.Enabled = True
        Panel5.Enabled = True
        Panel6.Enabled = True
        Panel7.Enabled = True

        dopasowywanie_Class.generujListekolorow(Label3)
        dopasowywanie_Class.GenerujGlownyKwadrat(Panel7, lewel, Panel3, Panel4, Panel5, Panel6, Panel1_nieRes, mojastala)

        ' Counters are reset so the two-minute limit is measured from this start.
        licznik = 0
        licznikMin = 0

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")

        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Tick count within the current minute, shown in Label15; licznikMin holds whole minutes for
    ''' Label16.
    ''' </summary>
    Dim licznik As Integer = 0
    Dim licznikMin As Integer = 0

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        licznik += 1

        ' On the 60th tick Label15 shows 00 and the minute count rises, so Label16 goes from 00 to
        ' 01.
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

        ' After 120 ticks the round ends: the timer stops, the panels are locked so no more input
        ' reaches them, and punkty is floored for the end panel.
        If licznikMin = 2 Then
            Timer1.Stop()

            Panel3.Enabled = False
            Panel4.Enabled = False
            Panel5.Enabled = False
            Panel6.Enabled = False
            Panel7.Enabled = False
            createEndPanel(Math.Floor(dopasowywanie_Class.punkty))

        End If

    End Sub


    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label
    Dim _label222 As New Label
    Dim _label333 As New Label
    Dim najwiecejPunktow As Integer = 0
    Dim dzialania_matematyczne_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As DateTime
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0

    ''' <summary>
    ''' Covers the control with a translucent dock-filled panel and centres a fixed 276 by 382 box
    ''' in it, e.g. a 1100 by 680 overlay puts the box at (412, 149).
    ''' </summary>
    Sub createEndPanel(punkty As Integer)
        ' Blocks input to the exercise beneath the overlay.
        Panel1_nieRes.Enabled = False

        Dim panelEnd_tresci As New Panel
        With panelEnd_tresci
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(panelEnd_tresci)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((panelEnd_tresci.Width - 276) / 2, (panelEnd_tresci.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panelEnd_tresci.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "TM_cwiczenie13")
        panelEnd_tresci.BringToFront()

        ' Totals change only inside the losowe_treningi flow; a positive score is added and
        ' charted, while zero or less records 0 without progress-chart updates.
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie13"))

                'wykresy_postepu
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie13", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "TM_cwiczenie13", lewel)
                'end wykresy
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie13"))

                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If

            ' The next-exercise button on the host form is enabled only after the result has been
            ' recorded.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)

    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
End Class
