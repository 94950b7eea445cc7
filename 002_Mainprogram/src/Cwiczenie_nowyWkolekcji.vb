' Runs a level-based exercise as a control that keeps itself sized to its parent and draws a grid
' board in Panel1 through Zapamietywanie_Obiektow_Class. Load scales the controls from an 1100x680
' layout and derives the grid height and the level cap, and start must follow it to size and build
' the first board and start Timer1. The public prawda and falsz hand off to Timer2 and Timer3,
' which rebuild the board at a higher or the same level and share poziom, szP, punkty and szanse.
' createEndPanel shows the result overlay and adds the score to whichever of three host forms is
' open.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class Cwiczenie_nowyWkolekcji

    ''' <summary>
    ''' Holds the parent whose Resize event is hooked, so the handler can be detached when the
    ''' control is moved to another parent.
    ''' </summary>
    Private _lastParent As Windows.Forms.Control
    ''' <summary>
    ''' Shared by start and the timers; its list of drawn panels is cleared on each start and its
    ''' size is compared in prawda to detect the end of the game.
    ''' </summary>
    Dim Zapamietywanie_Obiektow_Class As New Zapamietywanie_Obiektow_Class
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Stretches the control over the parent's whole client area, not only its width; nothing
    ''' happens while the control has no parent.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            ' We want all controls filling their parent width.
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then
            ' We no longer want to do any stuff with the old parent.
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        ' Stored before hooking so the next parent change can unhook this same control rather than
        ' the new one.
        _lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            ' Tidying up the control layout is usually a good thing once
            '  the size changes on the parent.
            AddHandler Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    Dim najwiecejPunktow As Integer = 0
    Dim licznik_punktacji As Integer = 0

    Dim dzialania_matematyczne_Daty As New List(Of DateTime)
    ''' <summary>
    ''' Filled by na_loadzie and then passed on to na_exicie, so at game end those two calls must
    ''' keep that order.
    ''' </summary>
    Dim data_najwiekszaZBazy As DateTime
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class

    Private Sub Cwiczenie_nowyWkolekcji_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scaling happens only when a side is smaller than the layout size; a larger control keeps
        ' proc = 1 and its original layout.
        If Me.Width < 1100 Or Me.Height < 680 Then
            If Me.Width < 1100 And Me.Height < 680 Then
                ' Both ratios are below 1 here, and the smaller one is kept, so the control fits both
                ' sides. For example, 880x612 gives 0.8 and 0.9, so proc = 0.8.
                If Me.Width / 1100 <= Me.Height / 680 Then
                    proc = Me.Width / 1100
                Else
                    proc = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    proc = Me.Width / 1100
                Else
                    proc = Me.Height / 680
                End If
            End If
            ' After the controls are scaled, the four panels are placed again against the new
            ' size: Panel9 at the bottom left, Panel14 beside it, and Panel3 at the bottom right.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, proc, proc, False)
            Panel9.Location = New Point(10, Me.Height - Panel9.Height - 5)
            Panel5.Location = New Point(2, 2)
            Panel14.Location = New Point(Panel9.Location.X + Panel9.Width + 10, Panel9.Location.Y)
            Panel3.Location = New Point(Me.Width - Panel3.Width - 10, Panel9.Location.Y)
        End If
      
        Application.DoEvents()
        ' The list is cleared before it is rebuilt, so loading again does not add duplicates.
        zasoby.listaZnaczkow.Clear()
        zasoby.generujListeZnaczkow()
        ' Cells are 75 * proc pixels, rounded to an integer. With proc = 0.8 a cell is 60 px, and
        ' a width of 880 gives floor(14.67) = 14 columns. The rows use only the space above
        ' Panel9.
        szerokosc = Math.Floor(Me.Width / CInt(75 * proc))
        wysokosc = Math.Floor(Panel9.Location.Y / CInt(75 * proc))


        ' The level cap is the smaller of the number of entries and the grid cells minus 10. For
        ' example, 14 x 9 = 126 cells gives a cap of 116, unless there are fewer entries.
        If zasoby.listaZnaczkow.Count < (szerokosc * wysokosc - 10) Then
            maksymalny_lewel = zasoby.listaZnaczkow.Count
        Else
            maksymalny_lewel = szerokosc * wysokosc - 10
        End If
    End Sub
    Dim wysokosc As Integer
    Dim szerokosc As Integer
    Dim poziom As Integer
    Dim zasoby As New Zasoby
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class

    Dim poziommax As Integer = 0
    Dim maksymalny_lewel As Integer
    Dim lewel As Integer
    ''' <summary>
    ''' Scale factor from Load, used by every board size calculation; it stays 1 when the control is
    ''' at least 1100x680.
    ''' </summary>
    Dim proc As Double = 1
    Dim Resizer As New Resizer
    ''' <summary>
    ''' Column count of the current board. Timer1 uses it to rebuild the board, and Timer2 bases the
    ''' points for a correct answer on it.
    ''' </summary>
    Dim szP As Integer
    ''' <summary>
    ''' Label3 shows lwl as it was passed in, before the cap below is applied. One wrong answer is
    ''' allowed, because szanse starts at 1.
    ''' </summary>
    Public Sub start(ByVal lwl As Integer)
        Zapamietywanie_Obiektow_Class.listaPaneliWylosowanych.Clear()
        poziom = lwl
        Label3.Text = poziom
        szanse = 1
        If poziom >= maksymalny_lewel Then
            poziom = maksymalny_lewel / 2
        End If
        Dim szerokoscz As Integer

        ' Columns grow with the level: 4 until floor(level / rows) reaches 3, then that value plus
        ' 2, capped at (cap + 10) / rows. With 7 rows and a cap of 60, level 20 gives 4, level 35
        ' gives 7, and level 63 is capped at 70 / 7 = 10.
        If Math.Floor(poziom / wysokosc) + 2 > (maksymalny_lewel + 10) / wysokosc Then
            szerokoscz = (maksymalny_lewel + 10) / wysokosc
        Else
            If Math.Floor(poziom / wysokosc) >= 3 Then
                szerokoscz = Math.Floor(poziom / wysokosc) + 2
            Else
                szerokoscz = 4
            End If
        End If
        Panel1.Size = New Size((szerokoscz * CInt(75 * proc)) + 10, (wysokosc * CInt(75 * proc)) + 10)
        ' The board is centred across the control and in the space above Panel9. The Double
        ' results are converted to Integer when the Point is built.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Panel9.Location.Y - Panel1.Height) / 2)
        Panel1.BackColor = Color.FromArgb(100, 85, 164, 235)
        Panel1.Visible = True
        szP = szerokoscz
        punkty = 0
        Label4.Text = "0"

        Panel1.Visible = False
        Application.DoEvents()
        Zapamietywanie_Obiektow_Class.Generuj_Plansze(Panel1, wysokosc, szerokoscz, poziom, proc)
        Application.DoEvents()
        Panel1.Visible = True

        ' Timer1 keeps ticking after the board is built. Its handler rebuilds the board once
        ' Panel8 has slid far enough.
        Timer1.Start()


    End Sub

    ''' <summary>
    ''' Moves Panel8 one pixel left on each tick. The test needs exact equality, so the rebuild
    ''' happens once, when Panel8 crosses X = -120, and only if it starts to the right of that
    ''' point.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim punkt As New Point
        punkt = Panel8.Location
        punkt.X -= 1
        Panel8.Location = punkt

        If punkt.X = -120 Then
            Panel1.Visible = False

            Application.DoEvents()
            Zapamietywanie_Obiektow_Class.Generuj_Plansze2(Panel1, wysokosc, szP)
            Application.DoEvents()

            Panel1.Visible = True
        End If
      
    End Sub

    Dim panel_odpowiedzi2 As New Panel
    ''' <summary>
    ''' The game ends when the drawn panels reach the count of lista_paneli minus 2 or the entry
    ''' count minus 1. Otherwise the level-up runs later on Timer2.
    ''' </summary>
    Public Sub prawda()
        If Zapamietywanie_Obiektow_Class.listaPaneliWylosowanych.Count = Zapamietywanie_Obiektow_Class.lista_paneli.Count - 2 Then
            MsgBox("OSIAGNOLES MAX LEWEL")
            createEndPanel()
        Else
            If Zapamietywanie_Obiektow_Class.listaPaneliWylosowanych.Count = zasoby.listaZnaczkow.Count - 1 Then
                MsgBox("OSIAGNOLES MAX LEWEL")
                createEndPanel()
            Else
                Timer2.Start()
            End If
        End If

    End Sub
    Dim szanse As Integer
    ''' <summary>
    ''' The timer is stopped first, so each correct answer produces one level-up. Points are added
    ''' from the old column count before it is recomputed: 4 columns give 2 points and 5 give 2.5.
    ''' Label4 shows the floored total.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        poziom += 1
        punkty += szP / 2

        Dim szerokoscz As Integer

        If Math.Floor(poziom / wysokosc) + 2 > (maksymalny_lewel + 10) / wysokosc Then
            szerokoscz = (maksymalny_lewel + 10) / wysokosc
        Else
            If Math.Floor(poziom / wysokosc) >= 3 Then
                szerokoscz = Math.Floor(poziom / wysokosc) + 2
            Else
                szerokoscz = 4
            End If
        End If
        szP = szerokoscz

        Label3.Text = poziom
        Label4.Text = Math.Floor(punkty)

        Panel1.Size = New Size((szerokoscz * CInt(75 * proc)) + 10, (wysokosc * CInt(75 * proc)) + 10)
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Panel9.Location.Y - Panel1.Height) / 2)
        Panel1.Visible = True
        szP = szerokoscz
        Panel1.Visible = False
        Application.DoEvents()
        Zapamietywanie_Obiektow_Class.Generuj_Plansze2(Panel1, wysokosc, szerokoscz)
        Panel1.Visible = True
    End Sub

    ''' <summary>
    ''' A wrong answer is handled later on Timer3.
    ''' </summary>
    Public Sub falsz()
        Timer3.Start()
    End Sub
    Dim punkty As Double

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()

        ' With szanse at 0 the game ends. Otherwise the board is rebuilt at the same level and one
        ' chance is used up, so with the start value of 1 the second wrong answer ends the game.
        If szanse = 0 Then
            createEndPanel()
        Else
            Dim szerokoscz As Integer
            If Math.Floor(poziom / wysokosc) + 2 > (maksymalny_lewel + 10) / wysokosc Then
                szerokoscz = (maksymalny_lewel + 10) / wysokosc
            Else
                If Math.Floor(poziom / wysokosc) >= 3 Then
                    szerokoscz = Math.Floor(poziom / wysokosc) + 2
                Else
                    szerokoscz = 4
                End If
            End If


            Label3.Text = poziom
            Panel1.Size = New Size((szerokoscz * CInt(75 * proc)) + 10, (wysokosc * CInt(75 * proc)) + 10)
            Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Panel9.Location.Y - Panel1.Height) / 2)
            Panel1.Visible = True
            szP = szerokoscz
            Panel1.Visible = False
            Application.DoEvents()
            Zapamietywanie_Obiektow_Class.Generuj_Plansze2(Panel1, wysokosc, szerokoscz)
            Application.DoEvents()
            Panel1.Visible = True
            szanse -= 1
        End If

    End Sub
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    ''' <summary>
    ''' Disables Panel3 and covers the control with a translucent docked panel. A fixed 276x382
    ''' result panel is centred on it, and DodajTresc fills it using the rounded score.
    ''' </summary>
    Public Sub createEndPanel()
        Panel3.Enabled = False
        Dim Panel7 As New Panel

        With Panel7
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(Panel7)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Panel7 is docked after it is added to Me.Controls, so its size here is already the
            ' control's size, and the result panel is centred in it.
            .Location = New Point((Panel7.Width - 276) / 2, (Panel7.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        Panel7.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(Math.Round(punkty), panel_odpowiedzi2, "TM_cwiczenie9")
   

        Panel7.BringToFront()


        ' Only the first open host form in the order losowe_treningi, dzien13, dzien24 receives
        ' the result. If none is open, only the overlay is shown.
        If Linq.Enumerable.Any(Linq.Enumerable.OfType(Of losowe_treningi)(Application.OpenForms)) Then
            If Math.Floor(punkty) > 0 Then
                ' A positive floored score is added to the host's totals and saved through
                ' na_loadzie and na_exicie. A score of 0 still records the best score and a 0
                ' entry, but nothing is saved.
                losowe_treningi.punkty_suma += Math.Floor(punkty)
                losowe_treningi.ListaPunktow.Add(Math.Floor(punkty))
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie9"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "TM_cwiczenie9", poziom)
            Else
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie9"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)
            End If


            ' Enables the host's next-exercise button and sets its image, whether the score was
            ' zero or not.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Linq.Enumerable.Any(Linq.Enumerable.OfType(Of dzien13)(Application.OpenForms)) Then
            If Math.Floor(punkty) > 0 Then
                dzien13.punkty_suma += Math.Floor(punkty)
                dzien13.ListaPunktow.Add(Math.Floor(punkty))
                dzien13.Label3.Text = dzien13.punkty_suma
                dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie9"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "TM_cwiczenie9", poziom)
            Else
                dzien13.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie9"))
                dzien13.punkty_suma += 0
                dzien13.Label3.Text = dzien13.punkty_suma
                dzien13.ListaPunktow.Add(0)

            End If

            ' Same update as for losowe_treningi, here for dzien13.
            dzien13.PictureBox2.Enabled = True
            dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Linq.Enumerable.Any(Linq.Enumerable.OfType(Of dzien24)(Application.OpenForms)) Then
            If Math.Floor(punkty) > 0 Then
                dzien24.punkty_suma += Math.Floor(punkty)
                dzien24.ListaPunktow.Add(Math.Floor(punkty))
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie9"))
                Wykresy_postepu_Class.na_loadzie("TM_cwiczenie9", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(Math.Floor(punkty), data_najwiekszaZBazy, "TM_cwiczenie9", poziom)
            Else
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("TM_cwiczenie9"))
                dzien24.punkty_suma += 0
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.ListaPunktow.Add(0)
            End If

            ' Same update as for losowe_treningi, here for dzien24.
            dzien24.PictureBox2.Enabled = True
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If


    End Sub
    Dim _labell As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label
End Class
