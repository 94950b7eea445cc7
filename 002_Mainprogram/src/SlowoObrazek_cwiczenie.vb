''' <summary>
''' Runs a timed word-and-picture drill inside a control that fills its parent and scales its
''' children down when the parent is smaller than 1100x680. Button1 starts a game. Timer2 flashes a
''' marker, then has slowo_obrazek_Class shuffle the nine picture boxes and show a word in
''' Label3_nieRes, and Timer3 clears that word after a delay that shortens as poziom rises.
''' refresh_obrazek starts Timer5, which blanks the pictures, counts the series, may raise the level
''' and starts Timer2 again. createEndPanel overlays a summary and reports the score to whichever
''' known host form is open.
''' </summary>
Public Class SlowoObrazek_cwiczenie
    ''' <summary>
    ''' Parent whose Resize event is currently hooked, kept so the handler can be detached when the
    ''' control moves to another parent.
    ''' </summary>
    Dim _lastParent As Control
    Private Resizer As New Resizer
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Along with data_najwiekszaZBazy and poziommax, used only in createEndPanel, where they are
    ''' handed to Wykresy_postepu_Class.na_loadzie before na_exicie.
    ''' </summary>
    Private zapamietywanie_liczb_Daty As New List(Of DateTime)
    Private data_najwiekszaZBazy As DateTime

    ''' <summary>
    ''' Also attached to the parent's Resize in ParentChanged, so the control follows the parent's
    ''' size changes as well as its own.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Fills the parent's client area from its left edge; with no parent it does nothing. Setting
    ''' the size inside a Resize handler raises Resize again only if the size changed, so the second
    ''' pass finds equal values and stops.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' Detach from the old parent first; otherwise that parent's resizes would keep driving
        ' this control.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Sizes at once, since the new parent may not raise Resize again.
            resizeToParentWidth()
        End If
    End Sub

    Private Sub SlowoObrazek_cwiczenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scaling runs only when the control is smaller than the 1100x680 layout; larger sizes
        ' leave the child controls unchanged.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim RatioKoncowe As Double
            ' When both sides are too small, the smaller ratio is used. For example, 880x612 gives
            ' 0.8 and 0.9, so 0.8 is used. When only one side is too small, only its ratio counts.
            ' One ratio for both axes keeps proportions.
            If Me.Width < 1100 And Me.Height < 680 Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    RatioKoncowe = Me.Width / 1100
                Else
                    RatioKoncowe = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    RatioKoncowe = Me.Width / 1100
                Else
                    RatioKoncowe = Me.Height / 680
                End If
            End If
            ' Controls are collected first, then all are scaled by the same ratio on both axes.
            Me.Resizer.FindAllControls(Me)
            Me.Resizer.ResizeAllControlsproc(Me, RatioKoncowe, RatioKoncowe, False)
            ' Panel2_nieRes keeps its scaled width but is set back to 121 pixels high.
            Panel2_nieRes.Size = New Size(Panel2_nieRes.Width, 121)
        End If
        ' Lets pending window messages, such as painting of the rescaled layout, run before
        ' generuj fills Label5 and the pictures.
        Application.DoEvents()
        slowo_obrazek_Class.generuj(Label5, PictureBox2, PictureBox3, PictureBox4, PictureBox8, PictureBox9, PictureBox10, PictureBox11, PictureBox12, PictureBox13)
        ' Centers Panel3 in the control; for example a 1100x680 control with a 600x400 panel gives
        ' (250, 140).
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, (Me.Height - Panel3.Height) / 2)
        Panel3.Visible = True
    End Sub
    Private slowo_obrazek_Class As New slowo_obrazek_Class
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Level, set by start; drives Timer3.Interval as 200 - 10 * poziom milliseconds and rises by
    ''' one after a full series, capped at 12 by Timer5.
    ''' </summary>
    Public poziom As Integer = 0
    Private DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Counts Timer2 ticks: 0 to 3 flash the marker, 4 shows the word and resets the count to 0.
    ''' </summary>
    Private _tick As Integer = 0
    ''' <summary>
    ''' Holds the last word shown, copied before Timer3 clears the label.
    ''' </summary>
    Public _TEKST As String
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Four ticks alternate a red and a yellow-green dash as a countdown; the fifth shuffles
        ' and re-enables the pictures and shows the word.
        If _tick = 0 Then
            _tick += 1
            Label3_nieRes.ForeColor = Color.Red
            Label3_nieRes.Text = "-"
        ElseIf _tick = 1 Then
            _tick += 1
            Label3_nieRes.ForeColor = Color.YellowGreen
            Label3_nieRes.Text = "-"
        ElseIf _tick = 2 Then
            _tick += 1
            Label3_nieRes.ForeColor = Color.Red
            Label3_nieRes.Text = "-"
        ElseIf _tick = 3 Then
            _tick += 1
            Label3_nieRes.ForeColor = Color.YellowGreen
            Label3_nieRes.Text = "-"
        ElseIf _tick = 4 Then
            Label3_nieRes.ForeColor = Color.Black
            Label3_nieRes.Text = ""
            slowo_obrazek_Class.zaczynamyLosowanie(PictureBox2, PictureBox3, PictureBox4, PictureBox8, PictureBox9, PictureBox10, PictureBox11, PictureBox12, PictureBox13)
            PictureBox2.Enabled = True
            PictureBox3.Enabled = True
            PictureBox4.Enabled = True
            PictureBox8.Enabled = True
            PictureBox9.Enabled = True
            PictureBox10.Enabled = True
            PictureBox11.Enabled = True
            PictureBox12.Enabled = True
            PictureBox13.Enabled = True
            slowo_obrazek_Class.LosujIWyswietlSlowo(Label3_nieRes, poziom, seria)

            ' Timer2 is stopped and _tick reset so the next Timer2.Start from Timer5 runs the full
            ' countdown again.
            Timer2.Stop()
            _tick = 0
            _TEKST = Label3_nieRes.Text

            ' chwilowyWstrzymacz is set only by Button1, so Timer4 runs on the first word of a
            ' game; when it fires it starts Timer3 again.
            If chwilowyWstrzymacz = True Then
                Timer4.Start()
                chwilowyWstrzymacz = False
            End If
            ' Timer3 clears the word after its interval; at poziom 0 that is 200 ms, at poziom 12
            ' it is 80 ms.
            Timer3.Start()
        End If

    End Sub
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        Timer3.Start()
    End Sub
    Public Sub refresh_obrazek()
        Timer5.Start()
    End Sub
    ''' <summary>
    ''' Sets the level only, with no bounds check; Timer3.Interval stays at least 1 only for levels
    ''' up to 19.
    ''' </summary>
    Public Sub start(ByVal pzt As Integer)

        poziom = pzt

    End Sub

    ''' <summary>
    ''' Stops itself so the word is cleared once per start.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        Label3_nieRes.Text = ""
    End Sub
    ''' <summary>
    ''' Counts Timer5 calls since the last level check; at 30 the level may rise and the count
    ''' returns to 0.
    ''' </summary>
    Private seria As Integer = 0
    Private DzisiejszyNajlepszyWynik As Integer = 0
    Private poziommax As Integer = 0
    Private lewel As Integer
    ''' <summary>
    ''' Starts a new game: locks both buttons, empties and disables the nine pictures, resets the
    ''' score counters on slowo_obrazek_Class and seria, and starts the Timer2 countdown.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button2.Enabled = False
        Button1.Enabled = False

        chwilowyWstrzymacz = True
        Label3_nieRes.Text = ""
        PictureBox2.Enabled = False
        PictureBox3.Enabled = False
        PictureBox4.Enabled = False
        PictureBox8.Enabled = False
        PictureBox9.Enabled = False
        PictureBox10.Enabled = False
        PictureBox11.Enabled = False
        PictureBox12.Enabled = False
        PictureBox13.Enabled = False
        PictureBox2.Image = Nothing
        PictureBox3.Image = Nothing
        PictureBox4.Image = Nothing
        PictureBox8.Image = Nothing
        PictureBox9.Image = Nothing
        PictureBox10.Image = Nothing
        PictureBox11.Image = Nothing
        PictureBox12.Image = Nothing
        PictureBox13.Image = Nothing

        Label2.Text = "6"
        Label5.Text = 0
        ' Drawn with CreateGraphics rather than in a Paint handler, so the frame around
        ' Panel4_nieRes lasts only until Panel3 repaints that area; Timer5 draws it again for each
        ' word.
        Dim g As System.Drawing.Graphics = Panel3.CreateGraphics
        Dim myPen As New Pen(Drawing.Color.Black, 1)
        g.DrawRectangle(myPen, Panel4_nieRes.Location.X, Panel4_nieRes.Location.Y, Panel4_nieRes.Width, Panel4_nieRes.Height)
        g.Dispose()
        myPen.Dispose()
        Me.slowo_obrazek_Class.punkty = 0
        Me.slowo_obrazek_Class.skucha = 0
        Timer3.Interval = 200 - 10 * poziom
        seria = 0
        Panel3.Enabled = True
        Label1.Text = poziom.ToString
        Timer2.Start()
    End Sub
    Private chwilowyWstrzymacz As Boolean
    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label

    ''' <summary>
    ''' Shows the end-of-game summary over the whole control and passes the score to the first open
    ''' host form among losowe_treningi, dzien16, dzien18, dzien22 and dzien26, checked in that
    ''' order; only that one form is updated.
    ''' </summary>
    Sub createEndPanel(ByVal punkty As Integer)

        Panel3.Enabled = False
        ' A docked, semi-transparent black panel dims everything behind the summary; it is added
        ' to Controls before the summary is placed, so its Width and Height already match the
        ' control.
        Dim _availableSpace As New Panel
        With _availableSpace
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(_availableSpace)
        ' panel_odpowiedzi2 is a field created once, so repeated calls reuse the same summary box.
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Centers the 276x382 box; for a 1100x680 overlay this gives (412, 149).
            .Location = New Point(((_availableSpace.Width - 276) / 2), (_availableSpace.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        _availableSpace.Controls().Add(panel_odpowiedzi2)
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "PzT_cwiczenie5")
        _availableSpace.BringToFront()
        ' Host forms are reached through their default instances. With a positive score it is
        ' added to the total and list, the best stored score is recorded, and the result goes
        ' through na_loadzie then na_exicie; with zero or less, 0 is listed, the best score is
        ' still recorded, and nothing is saved.
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie5", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie5", poziom)
            Else
                losowe_treningi.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            ' Each matching branch ends by re-enabling the host's PictureBox2 with the
            ' next-exercise image.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            If punkty > 0 Then
                dzien16.punkty_suma += punkty
                dzien16.ListaPunktow.Add(punkty)
                dzien16.Label3.Text = dzien16.punkty_suma
                dzien16.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie5", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie5", poziom)
            Else
                dzien16.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                dzien16.punkty_suma += 0
                dzien16.Label3.Text = dzien16.punkty_suma
                dzien16.ListaPunktow.Add(0)
            End If
            dzien16.PictureBox2.Enabled = True
            dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
            If punkty > 0 Then
                dzien18.punkty_suma += punkty
                dzien18.ListaPunktow.Add(punkty)
                dzien18.Label3.Text = dzien18.punkty_suma
                dzien18.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie5", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie5", poziom)
            Else
                dzien18.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                dzien18.punkty_suma += 0
                dzien18.Label3.Text = dzien18.punkty_suma
                dzien18.ListaPunktow.Add(0)
            End If
            dzien18.PictureBox2.Enabled = True
            dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien22).Any Then
            If punkty > 0 Then
                dzien22.punkty_suma += punkty
                dzien22.ListaPunktow.Add(punkty)
                dzien22.Label3.Text = dzien22.punkty_suma
                dzien22.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie5", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie5", poziom)
            Else
                dzien22.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                dzien22.punkty_suma += 0
                dzien22.Label3.Text = dzien22.punkty_suma
                dzien22.ListaPunktow.Add(0)
            End If
            dzien22.PictureBox2.Enabled = True
            dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            If punkty > 0 Then
                dzien26.punkty_suma += punkty
                dzien26.ListaPunktow.Add(punkty)
                dzien26.Label3.Text = dzien26.punkty_suma
                dzien26.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie5", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie5", poziom)
            Else
                dzien26.najlepszeWyniki.Add(Me.Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie5"))
                dzien26.punkty_suma += 0
                dzien26.Label3.Text = dzien26.punkty_suma
                dzien26.ListaPunktow.Add(0)
            End If
            dzien26.PictureBox2.Enabled = True
            dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub
    ''' <summary>
    ''' Prepares the next word: disables and blanks the pictures, restores their blue background,
    ''' redraws the frame, advances seria and possibly the level, then starts the Timer2 countdown.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        PictureBox2.Enabled = False
        PictureBox3.Enabled = False
        PictureBox4.Enabled = False
        PictureBox8.Enabled = False
        PictureBox9.Enabled = False
        PictureBox10.Enabled = False
        PictureBox11.Enabled = False
        PictureBox12.Enabled = False
        PictureBox13.Enabled = False
        PictureBox2.Image = Nothing
        PictureBox3.Image = Nothing
        PictureBox4.Image = Nothing
        PictureBox8.Image = Nothing
        PictureBox9.Image = Nothing
        PictureBox10.Image = Nothing
        PictureBox11.Image = Nothing
        PictureBox12.Image = Nothing
        PictureBox13.Image = Nothing

        PictureBox2.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox3.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox4.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox8.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox9.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox10.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox11.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox12.BackColor = Color.FromArgb(85, 164, 235)
        PictureBox13.BackColor = Color.FromArgb(85, 164, 235)

        Dim g As System.Drawing.Graphics = Panel3.CreateGraphics
        Dim myPen As New Pen(Drawing.Color.Black, 1)
        g.DrawRectangle(myPen, Panel4_nieRes.Location.X, Panel4_nieRes.Location.Y, Panel4_nieRes.Width, Panel4_nieRes.Height)
        g.Dispose()
        myPen.Dispose()
        Label1.Text = poziom.ToString
        ' The level rises on the call that finds seria at 30, which is the 31st call after a reset
        ' to 0; at level 12 the level stays but seria still resets.
        If seria = 30 Then
            If poziom + 1 <= 12 Then
                poziom += 1
                Label1.Text = poziom.ToString
            End If
            seria = 0
        Else
            seria += 1
        End If
        ' Recomputed after a possible level change, so a new level already shortens the display
        ' time of the next word.
        Timer3.Interval = 200 - 10 * poziom
        Timer2.Start()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Lets the user pick the font of the shown word; Cancel keeps the current font.
        Dim result As DialogResult = Me.FontDialog1.ShowDialog()

        If (result <> DialogResult.Cancel) Then
            Me.Label3_nieRes.Font = Me.FontDialog1.Font
        End If
    End Sub
End Class
