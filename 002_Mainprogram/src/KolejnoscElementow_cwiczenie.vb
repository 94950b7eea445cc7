''' <summary>
''' A memory exercise control that fills its parent container and runs rounds of squares that
''' kolejnosc_zapamietywanie_class generates inside Panel3_nieRes against a sliding countdown. start
''' sets the starting level and starts two timers. Timer2 hides the squares once after each
''' generation. Timer1 slides Panel8 left as a time bar. refresh_me, a public entry point, raises or
''' lowers the level and regenerates the squares. When the bar runs out, createEndPanel shows a
''' results overlay, records the daily result and, if a losowe_treningi form is open, feeds the
''' points into it.
''' </summary>
Public Class KolejnoscElementow_cwiczenie
    Dim _lastParent As Control       'use for resize to parent client area
    Dim najwiecejPunktow As Integer

    Public kolejnosc_zapamietywanie_class As New kolejnosc_zapamietywanie_class
    ''' <summary>
    ''' Current level, passed to generatorKwadratow. It can never drop below poziom_startowy - 1.
    ''' </summary>
    Dim poziom As Integer
    Dim poziom_startowy As Integer
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    'zapisywanie do bazy postepow
    Dim data_najwiekszaZBazy As Date
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' A single instance is reused, so each createEndPanel call moves it onto the newest overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label, _label222 As New Label, _label333 As New Label

    'zapisywanie dziennych cwiczen
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class




    'automatyczna zmiana wielkosci
    Dim Resizer As New Resizer

    Private Sub Osiagniecia_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Sizes the control to the parent's client area. It does nothing until a parent exists.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent Is Nothing Then
            Exit Sub
        End If
        Me.Left = 0         'OR ...left = parent.clientrectangle.left ...to respect any parent client area margin
        Me.Width = Me.Parent.ClientSize.Width
        Me.Height = Me.Parent.ClientSize.Height
    End Sub

    Private Sub Osiagniecia_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        If Not _lastParent Is Nothing Then                      'if user control is moved copy to another container then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize   'we remove the resize event and hook the resize to the new parent
        End If
        _lastParent = Me.Parent
        If Not Me.Parent Is Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Sizes the control at once, so it fits without waiting for the new parent's first
            ' Resize.
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' One-shot: hides the squares after one interval, then stops until start or refresh_me
    ''' restarts it.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        kolejnosc_zapamietywanie_class.schowaj()
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Each tick moves Panel8 one pixel left. From X = 0 the exercise ends after 120 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim panelXY As New Point
        panelXY = Panel8.Location
        panelXY.X = panelXY.X - 1
        Panel8.Location = panelXY

        If panelXY.X <= -120 Then
            Panel8.Location = New Point(0, 0)
            Panel3_nieRes.Enabled = False
            ' CInt rounds punkty, which refresh_me's penalty can make fractional.
            createEndPanel(CInt(kolejnosc_zapamietywanie_class.punkty))
            Timer1.Stop()
            Timer2.Stop()
        End If

    End Sub
    Public Sub refresh_me(slabo As Boolean)
        ' Pumps messages around a 500 ms pause, so the last answer stays visible before the board
        ' is regenerated.
        Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        Application.DoEvents()

        If slabo = False Then
            poziom += 1
        Else
            If kolejnosc_zapamietywanie_class.punkty > 1 Then
                ' The penalty grows with level. At poziom 6, 0.2 points are lost. It applies only
                ' while punkty is above 1.
                kolejnosc_zapamietywanie_class.punkty -= (poziom - 2) / 20
            End If
            ' At the starting level this drops one below it. After that the test fails, so that is
            ' the floor.
            If poziom >= poziom_startowy Then
                poziom -= 1
            End If
        End If
        kolejnosc_zapamietywanie_class.generatorKwadratow(Panel3_nieRes, poziom, Label5)
        Timer2.Start()

    End Sub
    Public Sub start(_lewel As Integer)
        Panel3_nieRes.Controls.Clear()
        Label5.Text = "0"
        Panel8.Location = New Point(0, 0)
        Panel3_nieRes.Enabled = True

        ' _lewel 0 starts at level 2. Points and the time bar are reset, so every run begins from
        ' zero.
        poziom = 2 + _lewel
        poziom_startowy = 2 + _lewel
        kolejnosc_zapamietywanie_class.punkty = 0

        kolejnosc_zapamietywanie_class.generatorKwadratow(Panel3_nieRes, poziom, Label5)

        Timer2.Start()
        Timer1.Start()
    End Sub
    Sub createEndPanel(punkty As Integer)

        Panel3_nieRes.Enabled = False
        Panel5.Enabled = False
        Dim _panelgłowny As New Panel
        With _panelgłowny

            .Dock = DockStyle.Fill

            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added before centering, so Fill has already given it the control's size.
        ' At 1100x680 the results panel lands at (412, 149).
        Me.Controls.Add(_panelgłowny)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point(CInt((_panelgłowny.Width - 276) / 2), CInt((_panelgłowny.Height - 382) / 2))
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        _panelgłowny.Controls.Add(panel_odpowiedzi2)


        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "Techniki_pamieciowe_cwiczenie6")


        _panelgłowny.BringToFront()

        ' Points reach losowe_treningi only when that form is open. Otherwise the overlay is the
        ' only result.
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = CStr(losowe_treningi.punkty_suma)

                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie6"))
                ' na_loadzie fills data_najwiekszaZBazy, which na_exicie then uses, so this order
                ' must hold. Only positive scores reach these calls.
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie6", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie6", poziom)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie6"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = CStr(losowe_treningi.punkty_suma)
                losowe_treningi.ListaPunktow.Add(0)
            End If

            ' Enables the next-exercise button only after the score is recorded.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub
    Private Sub KolejnoscElementow_cwiczenie_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Scaling happens only when a side is below 1100x680. Larger controls keep their designed
        ' layout.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim stosunek As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                ' When both sides are too small, the smaller ratio wins. 880x612 gives 0.8 vs 0.9,
                ' so 0.8.
                If Me.Width / 1100 <= Me.Height / 680 Then
                    stosunek = Me.Width / 1100
                Else
                    stosunek = Me.Height / 680
                End If
            Else
                ' With only one side too small, that side's ratio is used. Width 990 gives 0.9.
                If Me.Width < 1100 Then
                    stosunek = Me.Width / 1100
                Else
                    stosunek = Me.Height / 680
                End If
            End If
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, stosunek, stosunek, False)

            ' Re-anchors the bottom panels to the scaled size, with Panel6 bottom-left and Panel5
            ' bottom-right.
            Panel6.Location = New Point(10, Me.Height - 5 - Panel6.Height)
            Panel4.Location = New Point(2, 2)
            Panel5.Location = New Point(Me.Width - 10 - Panel5.Width, Panel6.Location.Y)
        End If
        ' This runs whether or not scaling happened, so the play area always fills the width and
        ' stops above Panel6.
        Panel3_nieRes.Size = New Size(Me.Width - 20, Panel6.Location.Y - 6)
        Panel3_nieRes.Location = New Point(10, 3)
        Application.DoEvents()

        Panel3_nieRes.BackColor = Color.Transparent

    End Sub
End Class
