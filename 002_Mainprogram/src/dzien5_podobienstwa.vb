''' <summary>
''' Hosts a timed grid exercise that fills its parent and reports the round's score to whichever
''' host form is open. Load scales the layout to a 1100 x 680 reference and works out how many 78 x
''' 53 cells fit. Start sizes a grid from the level and points within those limits, has
''' Wybieranie_takich_samych_kwadratow_class build it in Panel3, and starts Timer1. Reaktywacja
''' rebuilds the grid with the level raised by one. When Timer1 has moved Panel2 far enough,
''' createEndPanel shows the results overlay and updates the host form's totals. Start depends on
''' Load having set the available space and the row and column limits.
''' </summary>
Public Class dzien5_podobienstwa

    ''' <summary>
    ''' Holds the parent whose Resize event is subscribed, so that handler can be removed when the
    ''' control moves to another parent.
    ''' </summary>
    Dim _lastParent As Control
    ''' <summary>
    ''' Height available for the board, from Panel3's top down to Panel9's top; set in Load.
    ''' </summary>
    Dim wysokoscEkranu As Integer
    Dim szerokoscEkranu As Integer
    Dim iloscwierszy As Integer
    Dim ilosckolumn As Integer
    ''' <summary>
    ''' Largest row and column counts that fit the space, at 53 pixels per row and 78 per column;
    ''' used when the computed grid is too big.
    ''' </summary>
    Dim maksymalnaIloscWierwszy As Integer
    Dim maksymalnaIloscKolumna As Integer
    Dim Wybieranie_takich_samych_kwadratow_class As New Wybieranie_takich_samych_kwadratow_Class
    Dim poziom As Integer

    ''' <summary>
    ''' Level minus one, added to both row and column counts, so level 1 starts at 3 x 3 and level 3
    ''' at 5 x 5.
    ''' </summary>
    Dim stala As Integer
    Dim Resizer As New Resizer

    Dim data_najwiekszaZBazy As Date
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class



    ''' <summary>
    ''' Passed with the date fields to na_loadzie each time a positive score is recorded.
    ''' </summary>
    Dim poziommax As Integer = 0

    Dim zapamietywanie_liczb_Daty As New List(Of Date)

    ''' <summary>
    ''' A single instance that is sized, placed and added to each new end overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _labell As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label

    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class

    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Does nothing without a parent; otherwise pins the control to the parent's left edge and
    ''' sizes it to the parent's client area.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Not Me.Parent Is Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Osiagniecia_Resize handles this control's own Resize and, through this subscription, the
    ''' parent's Resize. Unsubscribing first stops an old parent from still resizing this control.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged
        If Not _lastParent Is Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent

        If Not Me.Parent Is Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Points are reset before sizing, so here the grid depends only on the level. For example,
    ''' level 2 gives stala 1 and a 4 x 4 request; 4 * 78 + 17 = 329 is checked against
    ''' szerokoscEkranu.
    ''' </summary>
    Sub Start(ByVal lewel As Integer)
        Panel3.Enabled = True
        poziom = lewel
        Panel3.BackColor = Color.White

        Wybieranie_takich_samych_kwadratow_class.punkty = 0

        Label11.Text = 0
        stala = poziom - 1


        Dim ili_w As Integer = 3 + Math.Floor(Wybieranie_takich_samych_kwadratow_class.punkty / 11) + stala
        Dim ili_k As Integer = 3 + Math.Floor(Wybieranie_takich_samych_kwadratow_class.punkty / 8) + stala


        ' A request that does not fit, including the 17-pixel margin, is replaced by the maximum
        ' from Load, not reduced step by step.
        If (ili_k * 78 + 17) < szerokoscEkranu Then
            ilosckolumn = ili_k
        Else
            ilosckolumn = maksymalnaIloscKolumna
        End If

        If (ili_w * 53 + 17) < wysokoscEkranu Then
            iloscwierszy = ili_w
        Else
            iloscwierszy = maksymalnaIloscWierwszy
        End If

        Label1.Text = iloscwierszy.ToString + " wierszy i " + ilosckolumn.ToString + " kolumny."
        ' parzysta is True unless CheckBox1 is checked, and is passed to WygenerujPlansze.
        Dim parzysta As Boolean = True
        If CheckBox1.Checked = True Then
            parzysta = False
        End If
        Wybieranie_takich_samych_kwadratow_class.WygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, Label11, 0, poziom, parzysta)


        ' Centres the board horizontally and, vertically, within the area above Panel9.
        Panel3.Location = New System.Drawing.Point((Me.Width - Panel3.Width) / 2, (Panel9.Location.Y - Panel3.Height) / 2)
        ' Lets pending layout and painting finish before the timer starts.
        Application.DoEvents()

        Timer1.Start()
        Panel3.Visible = True
        ' Allows CheckBox1_CheckedChanged to walk Panel3 now that a board exists.
        ready = True
    End Sub


    Private Sub dzien5_podobienstwa_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form is scaled down only when it is smaller than 1100 x 680. It is never scaled up.
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim wspolczynnik_zmiany_rozmiaru As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                ' When both sides are too small, the smaller ratio is used. For example, 880 x 612
                ' gives 0.8 and 0.9, so the factor is 0.8.
                If Me.Width / 1100 <= Me.Height / 680 Then
                    wspolczynnik_zmiany_rozmiaru = Me.Width / 1100
                Else
                    wspolczynnik_zmiany_rozmiaru = Me.Height / 680
                End If
            Else
                ' When only one side is too small, that side's ratio is used; for example, a width
                ' of 990 gives 0.9.
                If Me.Width < 1100 Then
                    wspolczynnik_zmiany_rozmiaru = Me.Width / 1100
                Else
                    wspolczynnik_zmiany_rozmiaru = Me.Height / 680
                End If
            End If
            ' Both axes get the same factor, so proportions are kept.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, wspolczynnik_zmiany_rozmiaru, wspolczynnik_zmiany_rozmiaru, False)
            ' After scaling, the bottom panels are pinned again: Panel9 at bottom left, Panel15
            ' beside it, and Panel14 at bottom right.
            Panel9.Location = New System.Drawing.Point(10, Me.Height - Panel9.Height - 5)
            Panel7.Location = New System.Drawing.Point(2, 2)
            Panel15.Location = New System.Drawing.Point(Panel9.Location.X + Panel9.Width + 10, Panel9.Location.Y)
            Panel14.Location = New System.Drawing.Point(Me.Width - Panel14.Width - 10, Panel9.Location.Y)
        End If

        Application.DoEvents()
        ' Simplifies to Panel9.Y minus Panel3.Y; for example, 600 - 80 gives 520 pixels, so at
        ' most floor(520 / 53) = 9 rows.
        wysokoscEkranu = Me.Height - Panel3.Location.Y - (Me.Height - Panel9.Location.Y)
        szerokoscEkranu = Me.Width

        ' For example, a width of 1100 gives floor(1100 / 78) = 14 columns.
        maksymalnaIloscKolumna = Math.Floor(szerokoscEkranu / 78)
        maksymalnaIloscWierwszy = Math.Floor(wysokoscEkranu / 53)
    End Sub
    ''' <summary>
    ''' Keeps the current points and uses divisors 15 and 10, not Start's 11 and 8. For example, 30
    ''' points at level 1 give 3 + 2 = 5 rows and 3 + 3 = 6 columns.
    ''' </summary>
    Sub Reaktywacja()
        Panel3.Visible = False

        Dim ili_w As Integer = 3 + Math.Floor(Wybieranie_takich_samych_kwadratow_class.punkty / 15) + stala
        Dim ili_k As Integer = 3 + Math.Floor(Wybieranie_takich_samych_kwadratow_class.punkty / 10) + stala

        ' The level is raised before the board is generated, so the new board gets the new level.
        poziom += 1


        If (ili_k * 78 + 17) < szerokoscEkranu Then
            ilosckolumn = ili_k
        Else
            ilosckolumn = maksymalnaIloscKolumna
        End If

        If (ili_w * 53 + 17) < wysokoscEkranu Then
            iloscwierszy = ili_w
        Else
            iloscwierszy = maksymalnaIloscWierwszy
        End If
        Me.Label1.Text = iloscwierszy.ToString + " wierszy i " + ilosckolumn.ToString + " kolumny."
        Dim parzysta As Boolean = True
        If CheckBox1.Checked = True Then
            parzysta = False
        End If
        Wybieranie_takich_samych_kwadratow_class.WygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, Label11, 0, poziom, parzysta)

        Panel3.Location = New System.Drawing.Point((Me.Width - Panel3.Width) / 2, (Panel9.Location.Y - Panel3.Height) / 2)
        Panel3.Visible = True

    End Sub
    ''' <summary>
    ''' Each tick moves Panel2 one pixel left. Starting from X 0, the round lasts 120 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim Punkt As Point = New Point

        Punkt = Panel2.Location
        Punkt.X = Punkt.X - 1
        Panel2.Location = Punkt

        ' Ends on the exact value -120. Panel2 is then put back at (0, 0), so the next round runs
        ' the full distance again.
        If Punkt.X = -120 Then
            Timer1.Stop()
            createEndPanel(Wybieranie_takich_samych_kwadratow_class.punkty)
            Panel3.Enabled = False
            Panel2.Location = New System.Drawing.Point(0, 0)
        End If
    End Sub


    ''' <summary>
    ''' Disables the board, calls koniecgry, and covers the control with a semi-transparent black
    ''' overlay (alpha 100) that holds the results panel.
    ''' </summary>
    Private Sub createEndPanel(ByVal punkty As Integer)
        Panel3.Enabled = False
        Wybieranie_takich_samych_kwadratow_class.koniecgry()

        Dim endPanel As New Panel()

        With endPanel

            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)

        End With
        Me.Controls.Add(endPanel)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' The centring reads endPanel's size, so it comes after the overlay has been added to
            ' Me.Controls and has taken its docked size.
            .Location = New Point((endPanel.Width - 276) / 2, (endPanel.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        endPanel.Controls.Add(panel_odpowiedzi2)
        ' DodajTresc fills the results panel for this exercise's key string.
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "dzialania_matematyczne_podobienstwa")

        endPanel.BringToFront()
        ' Host forms are checked in a fixed order: dzien5, dzien10, dzien14, dzien23, then
        ' losowe_treningi. Only the first one open is updated, through its default instance.
        If Application.OpenForms.OfType(Of Main_program.dzien5).Any Then
            dzien5.PictureBox2.Enabled = True
            dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ' A positive score is added to the sum and list and is stored through na_loadzie and
            ' na_exicie. Otherwise 0 is listed and nothing is stored, though the best result is
            ' still added.
            If punkty > 0 Then

                dzien5.punkty_suma += punkty
                dzien5.ListaPunktow.Add(punkty)
                dzien5.Label3.Text = dzien5.punkty_suma

                ' MaksymalnaIloscPkt is read before na_loadzie and na_exicie run for this round.
                dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_podobienstwa", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_podobienstwa", punkty)

            Else
                ' Negative scores are also listed as 0, so ListaPunktow never gets a value below
                ' zero from here.
                dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                dzien5.punkty_suma += 0
                dzien5.Label3.Text = dzien5.punkty_suma
                dzien5.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of Main_program.dzien10).Any Then
            dzien10.PictureBox2.Enabled = True
            dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then
                dzien10.punkty_suma += punkty
                dzien10.ListaPunktow.Add(punkty)
                dzien10.Label3.Text = dzien10.punkty_suma


                dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_podobienstwa", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_podobienstwa", punkty)

            Else
                dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                dzien10.punkty_suma += 0
                dzien10.Label3.Text = dzien10.punkty_suma
                dzien10.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of Main_program.dzien14).Any Then
            dzien14.PictureBox2.Enabled = True
            dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then
                dzien14.punkty_suma += punkty
                dzien14.ListaPunktow.Add(punkty)
                dzien14.Label3.Text = dzien14.punkty_suma

                dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_podobienstwa", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_podobienstwa", punkty)

            Else
                dzien14.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                dzien14.punkty_suma += 0
                dzien14.Label3.Text = dzien14.punkty_suma
                dzien14.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of Main_program.dzien23).Any Then
            dzien23.PictureBox2.Enabled = True
            dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            If punkty > 0 Then
                dzien23.punkty_suma += punkty
                dzien23.ListaPunktow.Add(punkty)
                dzien23.Label3.Text = dzien23.punkty_suma


                dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_podobienstwa", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_podobienstwa", punkty)

            Else
                dzien23.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                dzien23.punkty_suma += 0
                dzien23.Label3.Text = dzien23.punkty_suma
                dzien23.ListaPunktow.Add(0)
            End If

        ElseIf Application.OpenForms.OfType(Of Main_program.losowe_treningi).Any Then
            ' For losowe_treningi, PictureBox2 is enabled after the scoring rather than before it.
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma

                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_podobienstwa", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_podobienstwa", punkty)

            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_podobienstwa"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' False until Start finishes building the first board.
    ''' </summary>
    Dim ready As Boolean = False
    ''' <summary>
    ''' Checked shows each cell label's Name as its text; unchecked clears the text. Each item is
    ''' cast in For Each, so Panel3 must hold only Panels, each holding only Labels.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If ready Then
            If CheckBox1.Checked Then
                For Each _Panel As Panel In Panel3.Controls
                    For Each _label As Label In _Panel.Controls
                        _label.Text = _label.Name
                    Next
                Next
            Else
                For Each _Panel As Panel In Panel3.Controls
                    For Each _label As Label In _Panel.Controls
                        _label.Text = ""
                    Next
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a new colour list, then colours each cell label by looking up its Name in
    ''' listaKolorow, so every label Name must be a key there.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Wybieranie_takich_samych_kwadratow_class.generujListekolorow()

        For Each _Panel As Panel In Panel3.Controls
            For Each _label As Label In _Panel.Controls
                _label.BackColor = Wybieranie_takich_samych_kwadratow_class.listaKolorow(_label.Name)
            Next
        Next

    End Sub


End Class
