''' <summary>
''' A control that sizes itself to its parent, shrinks its layout to fit at load, and runs a timed
''' exercise across Panel3, Panel5 and Panel6. Start builds the rows through
''' zapamietywanieliczb_class and starts Timer1. Timer1 slides Panel8 left until it hands the
''' generated lists to a Zaslonka_pamieciowa instance. createEndPanel is called from outside with
''' the score: it locks the panels, shows a result overlay and books the points into whichever host
''' form is open. Start must run before the first tick, because the tick reads the lists and _lewel
''' that Start fills.
''' </summary>
Public Class dzien3_zapamietywanieciagow
    ''' <summary>
    ''' Keeps the parent whose Resize event is currently subscribed, so the handler can be detached
    ''' from that same parent when the control moves elsewhere.
    ''' </summary>
    Dim _lastParent As Control
    Dim Resizer As New Resizer
    Dim szerokosc_okna As Integer
    Dim zapamietywanieliczb_class As New zapamietywanieLiczb_class
    ''' <summary>
    ''' The level given to Start. Timer1_Tick uses it for row counts and createEndPanel uses it when
    ''' saving the result.
    ''' </summary>
    Dim _lewel As Integer

    ''' <summary>
    ''' Start replaces this with the caller's list, so both sides refer to the same List object.
    ''' </summary>
    Public mojeCyfry As New List(Of String)
    Public superpamiec As Boolean

    ''' <summary>
    ''' Created once per instance and reused by createEndPanel as the result box inside the overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel, _label11 As New Label, _label22 As New Label, _label33 As New Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class

    ''' <summary>
    ''' Runs for the control's own Resize and also, through AddHandler in the ParentChanged handler,
    ''' for the parent's Resize.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Fills the parent's client area. Only Left is reset, so Top keeps whatever value it had.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' Unsubscribes from the old parent before subscribing to the new one, so a re-parented control
    ''' does not keep resizing to a stale container.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    Private Sub dzien3_zapamietywanieciagow_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The layout is designed for 1100x680. It is only ever scaled down, never up, and by one
        ' factor on both axes. Example: 880x612 gives 0.8 and 0.9; the smaller, 0.8, is used.
        If Me.Width < 1100 Or Me.Height < 680 Then


            Dim ileProcent As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    ileProcent = Me.Width / 1100
                Else
                    ileProcent = Me.Height / 680
                End If

            ElseIf Me.Width < 1100 Then
                ileProcent = Me.Width / 1100
            Else
                ileProcent = Me.Height / 680

            End If

            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, ileProcent, ileProcent, False)

            ' After scaling, Panel1 is pinned 10 px from the left and 5 px above the bottom edge,
            ' and Panel2 goes to the top-left corner.
            Panel1.Location = New Point(10, Me.Height - 5 - Panel1.Height)
            Panel2.Location = New Point(2, 2)
        End If


        ' Runs whether or not scaling happened. The table is stretched to stop 6 px above Panel1
        ' and is right-aligned at y=3. Start later recentres it horizontally.
        TableLayoutPanel3_nieRes.Size = New Size(TableLayoutPanel3_nieRes.Width, Panel1.Location.Y - 6)
        TableLayoutPanel3_nieRes.Location = New Point(Me.Width - TableLayoutPanel3_nieRes.Width, 3)
        ' Processes pending window messages so that layout and painting settle before loading
        ' finishes.
        Application.DoEvents()

        szerokosc_okna = Screen.PrimaryScreen.Bounds.Width
    End Sub
    ''' <summary>
    ''' The table stays hidden while the rows are rebuilt. Its width is 600 px plus 28 px for each
    ''' level above 10; for example, level 13 gives 600 + 3*28 = 684.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer, ByVal rodzaj As Boolean, ByVal suppa As Boolean, ByVal liscy As List(Of String))
        TableLayoutPanel3_nieRes.Visible = False
        TableLayoutPanel3_nieRes.Width = 600
        superpamiec = suppa
        mojeCyfry = liscy
        If lewel > 10 Then
            TableLayoutPanel3_nieRes.Width = TableLayoutPanel3_nieRes.Width + ((lewel - 10) * 28)
        End If

        ' rodzaj True passes mode 0 and False passes mode 1. The row count is always lewel + 2.
        If rodzaj = True Then

            zapamietywanieliczb_class.generujIloscWierszy(Panel3, Panel5, Panel6, 30, 0, lewel + 2, superpamiec, mojeCyfry)
        Else
            zapamietywanieliczb_class.generujIloscWierszy(Panel3, Panel5, Panel6, 30, 1, lewel + 2, superpamiec, mojeCyfry)
        End If


        ' Centres the table horizontally. The Double from "/" is rounded to Integer, half to even.
        ' For example, a width of 1000 gives (1000-684)/2 = 158.
        TableLayoutPanel3_nieRes.Location = New Point((Me.Width - TableLayoutPanel3_nieRes.Width) / 2, TableLayoutPanel3_nieRes.Location.Y)
        ' Resets Panel8 to x=0, which the tick's countdown relies on.
        Panel8.Location = New Point(0, 0)
        TableLayoutPanel3_nieRes.Visible = True
        _lewel = lewel
        ' Started last, after _lewel is stored, because every tick reads _lewel.
        Timer1.Start()

    End Sub
    ''' <summary>
    ''' Each tick moves Panel8 one pixel left. The exact test against -120 is met on the 120th tick
    ''' because Start sets X to 0 and each tick subtracts exactly 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim pkt As New Point
        pkt = Nothing
        ' A new Label that is never added to a form. It is only passed to TworzMigotka.
        Dim label As New Label
        pkt = Panel8.Location
        pkt.X = pkt.X - 1
        Panel8.Location = pkt

        If pkt.X = -120 Then


            Dim zaslonka As New Zaslonka_pamieciowa
            zaslonka.superpamiec = superpamiec
            ' Panel3 uses lewel + 2 rows, while Panel5 and Panel6 use one more. The lists are the
            ' ones zapamietywanieliczb_class filled during Start.
            zaslonka.TworzMigotka(Panel3, 30, zapamietywanieliczb_class.lista, _lewel + 2, label, mojeCyfry)
            zaslonka.TworzMigotka2(Panel5, 30, zapamietywanieliczb_class.lista1, _lewel + 2 + 1)
            zaslonka.TworzMigotka3(Panel6, 30, zapamietywanieliczb_class.lista2, _lewel + 2 + 1)

            ' Puts Panel8 back at x=0 and stops the timer, so the covering happens once per Start.
            Panel8.Location = New Point(0, 0)
            Timer1.Stop()
        End If

    End Sub
    ''' <summary>
    ''' Passed to na_loadzie in createEndPanel; data_najwiekszaZBazy then goes on to na_exicie.
    ''' Nothing else in this class sets them.
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date
    Dim poziommax As Integer = 0

    ''' <summary>
    ''' Disables the three exercise panels so no more input is taken, then dims the whole control
    ''' with a docked black fill at alpha 100 of 255. Only the first open host form found is
    ''' updated, in the order dzien3, dzien9, dzien30, dzien25, dzien16, losowe_treningi.
    ''' </summary>
    Sub createEndPanel(ByVal punkty As Integer)

        Panel3.Enabled = False
        Panel5.Enabled = False
        Panel6.Enabled = False

        Dim Panel_glowny As New Panel

        With Panel_glowny
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)

        End With


        ' Docking applies once the panel is added, so the centring below uses the control's full
        ' client size.
        Me.Controls.Add(Panel_glowny)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Centres the 276x382 box. For a 1100x680 control it lands at ((1100-276)/2,
            ' (680-382)/2) = (412, 149).
            .Location = New Point((Panel_glowny.Width - 276) / 2, (Panel_glowny.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With

        Panel_glowny.Controls.Add(panel_odpowiedzi2)

        ' DodajTresc fills the result box using the score and the exercise key string that is also
        ' used for the statistics calls.
        Me.DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "Techniki_pamieciowe_zapamietywanieCiagow")
        ' A newly added control starts at the back of the z-order, so it is brought forward to
        ' cover the existing panels.
        Panel_glowny.BringToFront()


        ' OpenForms is checked first because reading My.Forms.X creates a hidden default instance
        ' when none exists.
        If Application.OpenForms.OfType(Of dzien3).Any Then
            My.Forms.dzien3.PictureBox2.Enabled = True
            My.Forms.dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
            My.Forms.dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ' With a positive score, the points are added to the running sum and the list, and the
            ' label is updated. The best score is read before na_loadzie and na_exicie run, so it
            ' reflects the stored value from before this attempt.
            If punkty > 0 Then

                My.Forms.dzien3.punkty_suma += punkty
                My.Forms.dzien3.ListaPunktow.Add(punkty)
                My.Forms.dzien3.Label3.Text = My.Forms.dzien3.punkty_suma
                My.Forms.dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_zapamietywanieCiagow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_zapamietywanieCiagow", _lewel)

            Else
                My.Forms.dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                My.Forms.dzien3.punkty_suma += 0
                My.Forms.dzien3.Label3.Text = My.Forms.dzien3.punkty_suma
                My.Forms.dzien3.ListaPunktow.Add(0)

            End If
        ElseIf Application.OpenForms.OfType(Of dzien9).Any Then


            My.Forms.dzien9.PictureBox2.Enabled = True
            My.Forms.dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
            My.Forms.dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then

                My.Forms.dzien9.punkty_suma += punkty
                My.Forms.dzien9.ListaPunktow.Add(punkty)
                My.Forms.dzien9.Label3.Text = My.Forms.dzien9.punkty_suma
                My.Forms.dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_zapamietywanieCiagow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_zapamietywanieCiagow", _lewel)


            Else
                My.Forms.dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                My.Forms.dzien9.punkty_suma += 0
                My.Forms.dzien9.Label3.Text = My.Forms.dzien9.punkty_suma
                My.Forms.dzien9.ListaPunktow.Add(0)
            End If
        ElseIf Application.OpenForms.OfType(Of dzien30).Any Then


            My.Forms.dzien30.PictureBox2.Enabled = True
            My.Forms.dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
            My.Forms.dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then

                My.Forms.dzien30.punkty_suma += punkty
                My.Forms.dzien30.ListaPunktow.Add(punkty)
                My.Forms.dzien30.Label3.Text = My.Forms.dzien30.punkty_suma
                My.Forms.dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_zapamietywanieCiagow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_zapamietywanieCiagow", _lewel)
            Else
                My.Forms.dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                My.Forms.dzien30.punkty_suma += 0
                My.Forms.dzien30.Label3.Text = My.Forms.dzien30.punkty_suma
                My.Forms.dzien30.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then


            My.Forms.dzien25.PictureBox2.Enabled = True
            My.Forms.dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
            My.Forms.dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then

                My.Forms.dzien25.punkty_suma += punkty
                My.Forms.dzien25.ListaPunktow.Add(punkty)
                My.Forms.dzien25.Label3.Text = My.Forms.dzien25.punkty_suma
                My.Forms.dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_zapamietywanieCiagow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_zapamietywanieCiagow", _lewel)
            Else
                My.Forms.dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                My.Forms.dzien25.punkty_suma += 0
                My.Forms.dzien25.Label3.Text = My.Forms.dzien25.punkty_suma
                My.Forms.dzien25.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            My.Forms.dzien16.PictureBox2.Enabled = True
            My.Forms.dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
            My.Forms.dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then

                My.Forms.dzien16.punkty_suma += punkty
                My.Forms.dzien16.ListaPunktow.Add(punkty)
                My.Forms.dzien16.Label3.Text = My.Forms.dzien16.punkty_suma
                My.Forms.dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_zapamietywanieCiagow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_zapamietywanieCiagow", _lewel)
            Else
                My.Forms.dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                My.Forms.dzien16.punkty_suma += 0
                My.Forms.dzien16.Label3.Text = My.Forms.dzien16.punkty_suma
                My.Forms.dzien16.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            ' Same bookkeeping as the other hosts. Here PictureBox2 is updated after the points
            ' instead of before, which does not change the result.
            If punkty > 0 Then
                My.Forms.losowe_treningi.punkty_suma += punkty
                My.Forms.losowe_treningi.ListaPunktow.Add(punkty)
                My.Forms.losowe_treningi.Label3.Text = My.Forms.losowe_treningi.punkty_suma
                My.Forms.losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_zapamietywanieCiagow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_zapamietywanieCiagow", _lewel)
            Else
                My.Forms.losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_zapamietywanieCiagow"))
                My.Forms.losowe_treningi.punkty_suma += 0
                My.Forms.losowe_treningi.Label3.Text = My.Forms.losowe_treningi.punkty_suma
                My.Forms.losowe_treningi.ListaPunktow.Add(0)
            End If
            My.Forms.losowe_treningi.PictureBox2.Enabled = True
            My.Forms.losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            My.Forms.losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub

End Class
