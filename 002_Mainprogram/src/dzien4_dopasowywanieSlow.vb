''' <summary>
''' A control that runs one timed round of a board exercise and reports the score to whichever host
''' form is open. Load scales the layout down for screens smaller than 1100×680 and measures the
''' free area above Panel1. Start, or later Reaktywacja, sizes a grid from the level and the points
''' held in cwiczenie9_pracaztekstem_Class and has it build the board in Panel3. Timer1 then slides
''' Panel2 left as a countdown. At the end the score is posted to the open form, progress is stored
''' under "PzT_cwiczenie2", and a dimmed result overlay is shown. Load must run before Start,
''' because the grid limits and the free height come from Load.
''' </summary>
Public Class dzien4_dopasowywanieSlow
    ''' <summary>
    ''' The parent whose Resize event is currently subscribed, kept so the handler can be detached
    ''' when the control is moved to another parent.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Height left for the board, taken in Load as Panel1's top edge, so the grid must fit above
    ''' Panel1.
    ''' </summary>
    Dim wysokoscEkranu As Integer
    Dim szerokoscEkranu As Integer
    ''' <summary>
    ''' Grid limits from Load, using a cell pitch of 78 px across and 53 px down; used whenever the
    ''' computed grid would not fit.
    ''' </summary>
    Dim maksymalnaIloscWierwszy As Integer
    Dim maksymalnaIloscKolumna As Integer
    ''' <summary>
    ''' Current grid size, recomputed by Start and Reaktywacja and passed to WygenerujPlansze.
    ''' </summary>
    Dim iloscwierszy As Integer
    Dim ilosckolumn As Integer

    Dim cwiczenie9_pracaztekstem_Class As New cwiczenie9_pracaztekstem_Class
    ''' <summary>
    ''' Level given to Start; Reaktywacja and the stored progress level reuse it.
    ''' </summary>
    Private _lewel As Integer
    Private Resizer As New Resizer  'procedura do skalowania


    ''' <summary>
    ''' Used here only as arguments to na_loadzie and then na_exicie when a round ends with points.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)   'lista wez³ów czasowych
    Dim data_najwiekszaZBazy As Date
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0
    Dim lewel As Integer

    ''' <summary>
    ''' Result panel kept as a field, so each createEndPanel call moves this same panel into the
    ''' newest overlay.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel

    Dim _label111 As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label

    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class    'odwo³anie do klasy z pe³nymi tekstami wyzwañ


    ''' <summary>
    ''' Handles this control's own Resize and, through AddHandler, the parent's Resize, so the
    ''' control stays stretched over the parent when either changes size.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Only Left is reset; Top is left as it is. Setting Width and Height raises Me.Resize, which
    ''' runs this again, but the second pass assigns the same sizes and so raises nothing further.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one; without RemoveHandler a
    ''' former parent would keep resizing this control.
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

    Private Sub dzien4_dopasowywanieSlow_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        '---------jezeli ekran jest mniejszy ni¿ 1100 na 680 to zmniejszam wszystkie procentowo----------
        If Me.Width < 1100 Or Me.Height < 680 Then
            ' The factor is the smaller ratio when both sides are short, so the 1100×680 layout
            ' fits both ways. For example, 880×612 gives 0.8 and 0.9, so 0.8 is used. When only
            ' one side is short, only its ratio counts; for example, 1200×544 gives 0.8.
            Dim koeficentSkalowania As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then        'oblicznie skali
                    koeficentSkalowania = (Me.Width / 1100)
                Else
                    koeficentSkalowania = (Me.Height / 680)
                End If
            Else
                If Me.Width < 1100 Then
                    koeficentSkalowania = (Me.Width / 1100)
                Else
                    koeficentSkalowania = (Me.Height / 680)
                End If
            End If
            ' Controls are collected first and then scaled by the same factor on both axes, so
            ' proportions are kept.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, koeficentSkalowania, koeficentSkalowania, False)

            ' After scaling, the bottom panels are placed again: Panel1 sits 5 px above the bottom
            ' edge, Panel15 sits just right of it, Panel14 sits 10 px from the right edge, and
            ' Panel4 goes to the top-left corner.
            Panel1.Location = New Point(10, Me.Height - 5 - Panel1.Height)
            Panel4.Location = New Point(2, 2)
            Panel15.Location = New Point(15 + Panel1.Width, Panel1.Location.Y)
            Panel14.Location = New Point(Me.Width - Panel14.Width - 10, Panel1.Location.Y)
        End If
        '------------------------------------------------------------------------------------------------------------

        Application.DoEvents()
        ' Measured after DoEvents so the moved panels are settled. For example, a width of 1100
        ' with Panel1 at Y=600 gives floor(1100/78)=14 columns and floor(600/53)=11 rows.
        wysokoscEkranu = Panel1.Location.Y
        szerokoscEkranu = Me.Width
        maksymalnaIloscKolumna = Math.Floor(szerokoscEkranu / 78)
        maksymalnaIloscWierwszy = Math.Floor(wysokoscEkranu / 53)
    End Sub

    ''' <summary>
    ''' Starts a fresh round at the given level, using whatever punkty
    ''' cwiczenie9_pracaztekstem_Class holds at this moment.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer)
        _lewel = lewel


        Panel3.Enabled = True
        Panel3.BackColor = Color.White

        ' Label11 is reset to 0 and handed to WygenerujPlansze along with Label2.
        Label11.Text = 0
        ' Check time grows by 1 every 5 levels: levels 1 to 4 give 5, level 5 gives 6, and level
        ' 12 gives 7.
        Dim czas_na_sprawdzenie As Integer = 5 + Math.Floor(lewel / 5)

        ' Rows grow by 1 per 11 points and columns by 1 per 8 points, and both grow by 1 per level
        ' above 1. For example, level 2 with 16 points gives rows 3+1+1=5 and columns 3+2+1=6.
        Dim wysokopsc_twr As Integer = Math.Floor(3 + Math.Floor((cwiczenie9_pracaztekstem_Class.punkty) / 11) + (lewel - 1))
        Dim szerokopsc_twr As Integer = Math.Floor(3 + Math.Floor((cwiczenie9_pracaztekstem_Class.punkty) / 8) + (lewel - 1))

        ' The computed size is kept only if it fits with a 17 px margin, otherwise the Load
        ' maximum is used. For example, 6 columns need 6*78+17=485 px, which fits a width of 1100.
        If szerokopsc_twr * 78 + 17 < szerokoscEkranu Then
            ilosckolumn = szerokopsc_twr
        Else
            ilosckolumn = maksymalnaIloscKolumna
        End If
        If wysokopsc_twr * 53 + 17 < wysokoscEkranu Then
            iloscwierszy = wysokopsc_twr
        Else
            iloscwierszy = maksymalnaIloscWierwszy
        End If
        cwiczenie9_pracaztekstem_Class.WygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, Label11, czas_na_sprawdzenie, Label2)
        ' Centres Panel3 vertically above Panel1, using Panel3's height as it stands after
        ' WygenerujPlansze; running this earlier would centre the old size.
        Panel3.Location = New Point(Panel3.Location.X, (Panel1.Location.Y - Panel3.Height) / 2)
        ' Start is the only place in this class where the countdown begins; Reaktywacja rebuilds
        ' the board without touching Timer1.
        Timer1.Start()
        Panel3.Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds the board mid-round from the stored level and the current points, with slower
    ''' growth (rows every 12 points, columns every 9) and check time rising every 18 points. For
    ''' example, level 1 with 36 points gives 6 rows, 7 columns and a check time of 7. Label11 is
    ''' not reset.
    ''' </summary>
    Public Sub Reaktywacja()
        Dim wysokopsc_twr As Integer = Math.Floor(3 + Math.Floor((cwiczenie9_pracaztekstem_Class.punkty) / 12) + (_lewel - 1))
        Dim szerokopsc_twr As Integer = Math.Floor(3 + Math.Floor((cwiczenie9_pracaztekstem_Class.punkty) / 9) + (_lewel - 1))

        Dim czas_na_sprawdzenie As Integer = 5 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 18)

        If szerokopsc_twr * 78 + 17 < szerokoscEkranu Then
            ilosckolumn = szerokopsc_twr
        Else
            ilosckolumn = maksymalnaIloscKolumna
        End If
        If wysokopsc_twr * 53 + 17 < wysokoscEkranu Then
            iloscwierszy = wysokopsc_twr
        Else
            iloscwierszy = maksymalnaIloscWierwszy
        End If
        cwiczenie9_pracaztekstem_Class.WygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, Label11, czas_na_sprawdzenie, Label2)
        Panel3.Location = New Point(Panel3.Location.X, (Panel1.Location.Y - Panel3.Height) / 2)

    End Sub
    ''' <summary>
    ''' Each tick moves Panel2 one pixel left. The round ends only when X equals -120 exactly, so
    ''' from X=0 that takes 120 ticks and relies on Panel2 starting at or right of -120.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        '----------------------------
        Dim loc As New System.Drawing.Point
        loc = Panel2.Location
        loc.X -= 1
        Panel2.Location = loc
        '---------------------------------------------------
        If loc.X = -120 Then
            Timer1.Stop()


            '--------------------------PRZYCISK WG£--------------------------------------
            If (From F As Form In Application.OpenForms Where TypeOf F Is dzien4).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    ' Points are added to punkty_suma, appended to ListaPunktow and shown in
                    ' Label3.
                    dzien4.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    dzien4.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    dzien4.Label3.Text = dzien4.punkty_suma
                    '-----------zapisywanie najlepszego postêpu wgl------------
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    ' na_loadzie gets the same date and level variables that na_exicie uses next,
                    ' so the two calls stay in this order. The stored level is
                    ' _lewel-1+floor(points/8); for example, level 3 with 20 points stores 4.
                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                    '--------------------------------------------------------------
                Else
                    ' With zero or negative points no progress is saved and ListaPunktow gets 0,
                    ' but the stored best is still appended, so each list gains one entry in
                    ' either branch.
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    dzien4.punkty_suma += 0
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.ListaPunktow.Add(0)
                End If
                ' The next-exercise button on the host is enabled only once a round has been
                ' scored.
                dzien4.PictureBox2.Enabled = True
                dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                '---------------------------------------------------------------------------
            ElseIf (From F As Form In Application.OpenForms Where TypeOf F Is dzien12).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    dzien12.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    dzien12.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    dzien12.Label3.Text = dzien12.punkty_suma
                    '-----------zapisywanie najlepszego postêpu wgl------------
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                    '--------------------------------------------------------------
                Else
                    dzien12.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    dzien12.punkty_suma += 0
                    dzien12.Label3.Text = dzien12.punkty_suma
                    dzien12.ListaPunktow.Add(0)
                End If
                dzien12.PictureBox2.Enabled = True
                dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                '---------------------------------------------------------------------------
            ElseIf (From F As Form In Application.OpenForms Where TypeOf F Is dzien17).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    dzien17.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    dzien17.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    dzien17.Label3.Text = dzien17.punkty_suma
                    '-----------zapisywanie najlepszego postêpu wgl------------
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                    '--------------------------------------------------------------
                Else
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    dzien17.punkty_suma += 0
                    dzien17.Label3.Text = dzien17.punkty_suma
                    dzien17.ListaPunktow.Add(0)
                End If
                dzien17.PictureBox2.Enabled = True
                dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                '---------------------------------------------------------------------------
            ElseIf (From F As Form In Application.OpenForms Where TypeOf F Is dzien21).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    dzien21.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    dzien21.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    dzien21.Label3.Text = dzien21.punkty_suma
                    '-----------zapisywanie najlepszego postêpu wgl------------
                    dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                    '--------------------------------------------------------------
                Else
                    dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    dzien21.punkty_suma += 0
                    dzien21.Label3.Text = dzien21.punkty_suma
                    dzien21.ListaPunktow.Add(0)
                End If
                dzien21.PictureBox2.Enabled = True
                dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                '---------------------------------------------------------------------------
            ElseIf (From F As Form In Application.OpenForms Where TypeOf F Is dzien25).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    dzien25.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    dzien25.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    dzien25.Label3.Text = dzien25.punkty_suma
                    '-----------zapisywanie najlepszego postêpu wgl------------
                    dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                    '--------------------------------------------------------------
                Else
                    dzien25.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    dzien25.punkty_suma += 0
                    dzien25.Label3.Text = dzien25.punkty_suma
                    dzien25.ListaPunktow.Add(0)
                End If
                dzien25.PictureBox2.Enabled = True
                dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                '---------------------------------------------------------------------------
            ElseIf (From F As Form In Application.OpenForms Where TypeOf F Is dzien29).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    dzien29.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    dzien29.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    dzien29.Label3.Text = dzien29.punkty_suma
                    '-----------zapisywanie najlepszego postêpu wgl------------
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                    '--------------------------------------------------------------
                Else
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    dzien29.punkty_suma += 0
                    dzien29.Label3.Text = dzien29.punkty_suma
                    dzien29.ListaPunktow.Add(0)
                End If
                dzien29.PictureBox2.Enabled = True
                dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                '---------------------------------------------------------------------------


                '----------------------------------------LOSOWE TRENINGI---------------------------
            ElseIf (From F As Form In Application.OpenForms Where TypeOf F Is losowe_treningi).Any Then
                If (cwiczenie9_pracaztekstem_Class.punkty > 0) Then
                    losowe_treningi.punkty_suma += cwiczenie9_pracaztekstem_Class.punkty
                    losowe_treningi.ListaPunktow.Add(cwiczenie9_pracaztekstem_Class.punkty)
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    '------------------------------------------------------------
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))

                    Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie2", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(cwiczenie9_pracaztekstem_Class.punkty, data_najwiekszaZBazy, "PzT_cwiczenie2", _lewel - 1 + Math.Floor(cwiczenie9_pracaztekstem_Class.punkty / 8))
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie2"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)
                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' Shows the result, then disables the board and puts Panel2 back at 0 so a later Start
            ' gets the full 120 ticks.
            createEndPanel()
            Panel3.Enabled = False
            Panel2.Location = New Point(0, 0)

        End If

    End Sub

    ''' <summary>
    ''' Covers the whole control with a half-transparent black panel and centres a 276×382 result
    ''' panel inside it, which DzienneCwiczenia_class.DodajTresc fills from the points. Each call
    ''' adds another overlay to Controls.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False

        Dim panel_akjcdj As New Panel

        With panel_akjcdj
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added before the centring below so that Dock.Fill has already given it
        ' the control's size.
        Me.Controls.Add(panel_akjcdj)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' For example, a 1100×680 overlay puts the result panel at (412, 149).
            .Location = New Point((panel_akjcdj.Width - 276) / 2, (panel_akjcdj.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel_akjcdj.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(cwiczenie9_pracaztekstem_Class.punkty, panel_odpowiedzi2, "PzT_cwiczenie2")

        ' Brought to the front so it lies over Panel3 and the other controls already on the form.
        panel_akjcdj.BringToFront()

    End Sub

End Class
