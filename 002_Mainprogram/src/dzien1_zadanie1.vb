' Runs a picture-memory round. A set of pictures is shown at fixed places on PictureBox2_nieRes
' while Timer1 counts Label4 down; then that box is hidden and the same pictures must be dragged
' into place on PictureBox1_nieRes. Button2 compares each dragged position with its fixed one,
' draws green or red outlines and updates points, level and the three chances, and Timer2 then
' calls reaktywacja for the next round. The glo object holds the shared lists (pictures, movable
' and fixed rectangles, drag flags and grab offsets), all indexed by the same picture number. When
' the chances run out the points go to whichever host form is open, and an end panel covers the
' control.
Imports System.Threading
Public Class dzien1_zadanie1

#Region "plik zródlowy"

    ''' <summary>
    ''' Hooked to this control's own Resize and, through ParentChanged, to the parent's Resize, so
    ''' the control keeps filling its parent whichever one changes size.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Pins the control to the parent's full client area at X = 0; with no parent nothing changes.
    ''' Setting Width and Height here raises Resize again only if the size really changes, so it
    ''' settles after one extra pass.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Parent IsNot Nothing Then
            Left = 0
            Width = Parent.ClientSize.Width
            Height = Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ParentChanged
        ' The handler on the previous parent is removed first; otherwise a former parent's
        ' resizing would still stretch this control to that parent's size.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Parent
        If Parent IsNot Nothing Then
            AddHandler Parent.Resize, AddressOf Osiagniecia_Resize
            ' Sizes at once, since otherwise the control keeps its old size until the new parent
            ' next resizes.
            resizeToParentWidth()
        End If
    End Sub
#End Region
#Region "zmienne"
    ''' <summary>
    ''' Parent whose Resize event is currently hooked, kept so the handler can be removed when the
    ''' parent changes.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Shared picture state read by every paint, mouse and check handler below, all lists indexed
    ''' alike.
    ''' </summary>
    Public glo As New Generuje_listy_obrazkow
    ''' <summary>
    ''' Draws a grid into whichever PictureBox it is given; used on the reference box and later on
    ''' the work box.
    ''' </summary>
    Public gs As New generuj_siatke
    ''' <summary>
    ''' Index of the picture under the pointer, set by the hover scan in picCanvas_MouseMove and the
    ''' only picture picCanvas_MouseDown tests.
    ''' </summary>
    Dim trzymany% = 0
    Dim zasobyProgramu As New Zasoby
    Dim szanse As Integer 'prywatna zmienna dzieki której ustawiamy przegraną

    Dim maksymalnyPoziom As Integer 'zmienna dzieki któtej ustawiamy ograniczenia poziomów

    ''' <summary>
    ''' Set when any picture lands outside tolerance; picCanvas2_Paint then outlines every picture's
    ''' current rectangle in red. Cleared for each new round.
    ''' </summary>
    Dim czerwone As Boolean

    Private data_najwiekszaZBazy As DateTime
    ''' <summary>
    ''' Passed with data_najwiekszaZBazy and poziommax to Wykresy_postepu_Class.na_loadzie when a
    ''' game ends with points.
    ''' </summary>
    Private zapamietywanie_liczb_Daty As New List(Of DateTime)
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private poziommax As Integer = 0
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label
    Private DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Points summed over every round of the game; neither start nor reaktywacja resets it.
    ''' </summary>
    Dim punkty As Integer = 0
    ''' <summary>
    ''' Current level handed to glo.generatorwysWietlenia; raised after a won round up to
    ''' maksymalnyPoziom and lowered by 2 after a lost one.
    ''' </summary>
    Dim poziom As Integer = 1
    Private Resizer As New Resizer
#End Region
    ''' <summary>
    ''' Begins a game at the given level with three chances and a freshly generated picture pool.
    ''' maksymalnyPoziom is the pool count minus one, so a pool of 8 allows levels up to 7. The
    ''' boxes are then reset as in reaktywacja and Timer1 starts the memorising countdown.
    ''' </summary>
    Public Sub start(level As Integer)
        'start nowej gry :trzeba na nowo wywołać listy z wypełnienai, oraz zresetować wynik (dać szanse=3)
        szanse = 3
        czerwone = False
        Label3.Text = "3"
        glo.generatorCalosci()
        maksymalnyPoziom = glo.figurycalosc.Count - 1

        PictureBox1_nieRes.Enabled = True
        PictureBox2_nieRes.Enabled = True
        PictureBox2_nieRes.BringToFront()

        ' The work box stays disabled during the countdown, so pictures cannot be dragged until
        ' Timer1_Tick enables it.
        PictureBox1_nieRes.Enabled = False
        PictureBox1_nieRes.Image = Nothing
        PictureBox1_nieRes.BackColor = Color.White
        PictureBox1_nieRes.Invalidate()

        PictureBox2_nieRes.Enabled = True
        PictureBox2_nieRes.Image = Nothing
        PictureBox2_nieRes.BackColor = Color.White
        PictureBox2_nieRes.Invalidate()
        poziom = level
        ' glo is given the box size and the level before the grid is drawn and the countdown
        ' begins; both paint handlers then read glo's lists.
        glo.generatorwysWietlenia(PictureBox1_nieRes.Width, PictureBox1_nieRes.Height, poziom)
        gs.DrawInPicture(PictureBox2_nieRes)
        Timer1.Start()

    End Sub
    ''' <summary>
    ''' Draws every picture at its current, draggable rectangle. A higher index is drawn later and
    ''' so appears on top, matching the hover scan, which keeps the highest index under the pointer.
    ''' </summary>
    Private Sub picCanvas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1_nieRes.Paint
        For indexx = 0 To glo.figury.Count - 1
            e.Graphics.DrawImage(glo.figury(indexx), glo.figgeoLocation(indexx))
        Next
    End Sub
    ''' <summary>
    ''' Reference view: the same pictures drawn at their fixed rectangles.
    ''' </summary>
    Private Sub picCanvas2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2_nieRes.Paint
        For indexx = 0 To glo.figury.Count - 1
            e.Graphics.DrawImage(glo.figury(indexx), glo.figgeoLocation_nieruchome(indexx))
        Next

        Dim pp As New Pen(Color.Tomato, 5)
        Dim gg = PictureBox2_nieRes.CreateGraphics
        ' Once a check has failed, each repaint redraws red outlines round all current rectangles,
        ' so they survive while the overlay stays visible.
        If czerwone = True Then
            For indexx = 0 To glo.figgeoLocation_nieruchome.Count - 1
                gg.DrawRectangle(pp, New Rectangle(glo.figgeoLocation(indexx).X, glo.figgeoLocation(indexx).Y, glo.figury(indexx).Width, glo.figury(indexx).Height))
            Next
        End If
        pp.Dispose()
        gg.Dispose()

    End Sub
    ''' <summary>
    ''' Tests only the picture index left in trzymany by the last hover scan (0 before any), not
    ''' every picture.
    ''' </summary>
    Private Sub picCanvas_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles PictureBox1_nieRes.MouseDown
        ' See if we clicked on a rectangle.
        If PointIsOverPicture(e.X, e.Y, trzymany) Then
            ' If found, start dragging it and
            ' remember where the mouse was.
            glo.dragingList(trzymany) = True
            ' The offset is the picture corner minus the click point. A picture at X = 50 clicked
            ' at X = 70 gets OffsetXX = -20, so picCanvas_MouseMove keeps the grabbed point under
            ' the cursor.
            glo.OffsetXX(trzymany) = _
                glo.figgeoLocation(trzymany).X - e.X
            glo.OffsetYY(trzymany) = _
                glo.figgeoLocation(trzymany).Y - e.Y

        Else

        End If
    End Sub
    ''' <summary>
    ''' A dragged picture follows the pointer by its stored offset. For each picture not being
    ''' dragged the hover scan runs, setting the hand cursor and trzymany to the last picture whose
    ''' opaque pixels lie under the pointer.
    ''' </summary>
    Private Sub picCanvas_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles PictureBox1_nieRes.MouseMove
        For indexx = 0 To glo.figury.Count - 1
            If glo.dragingList(indexx) Then
                ' Move the currently selected rectangle
                ' to the new location.
                glo.figgeoLocation(indexx) = _
                    New Rectangle(e.X + glo.OffsetXX(indexx), _
                        e.Y + glo.OffsetYY(indexx), _
                       glo.figury(indexx).Width, _
                        glo.figury(indexx).Height)
                ' Redraw.
                PictureBox1_nieRes.Invalidate()
            Else
                ' See if the mouse is over a rectangle
                ' and set the cursor to a hand if it
                Dim new_cursor As Cursor = Cursors.Default
                For index = 0 To glo.figury.Count - 1

                    If PointIsOverPicture(e.X, e.Y, index) = True Then
                        new_cursor = Cursors.Hand
                        trzymany = index
                    End If
                Next


                ' The cursor is assigned only when it changes, so it is not reset on every mouse
                ' move.
                If PictureBox1_nieRes.Cursor <> new_cursor _
                    Then PictureBox1_nieRes.Cursor = _
                        new_cursor


            End If
        Next indexx

    End Sub
    ''' <summary>
    ''' Clears all drag flags rather than only trzymany's, because the hover scan can change
    ''' trzymany while a drag is under way.
    ''' </summary>
    Private Sub picCanvas_MouseUp(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles PictureBox1_nieRes.MouseUp
        ' Stop dragging.
        For indexx = 0 To glo.figury.Count - 1
            glo.dragingList(indexx) = False
        Next

    End Sub


    ' Return True if the point is on a rectangle.
    Private Function PointIsOverPicture( _
        ByVal x As Integer, ByVal y As Integer, ByVal k As Integer) As Boolean
        ' Check if the point is outside the picture's bounding box.
        If x < glo.figgeoLocation(k).Left OrElse _
            y < glo.figgeoLocation(k).Top OrElse _
           x >= glo.figgeoLocation(k).Right OrElse _
           y >= glo.figgeoLocation(k).Bottom _
         Then Return False

        ' Offset inside the bitmap, x first then y as GetPixel expects; a picture at (100, 50) hit
        ' at (130, 70) gives pixel (30, 20). The bounds test above keeps this inside the bitmap
        ' while the rectangle has the bitmap's size, which picCanvas_MouseMove preserves.
        Dim row As Integer = x - glo.figgeoLocation(k).X
        Dim col As Integer = y - glo.figgeoLocation(k).Y

        ' Only pixels with some opacity count, so a click on a transparent corner of a picture
        ' misses it.
        Return (glo.figury(k).GetPixel(row, col).A > 0)

    End Function
    ''' <summary>
    ''' Counts Label4 down by one per tick, using the label text as the number. At zero the
    ''' reference box is hidden, the work box becomes draggable with a grid drawn into it, and the
    ''' check button is enabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label4.Text = Label4.Text - 1
        If Label4.Text = 0 Then
            Timer1.Stop()
            PictureBox2_nieRes.Visible = False
            PictureBox1_nieRes.Enabled = True
            gs.DrawInPicture(PictureBox1_nieRes)
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the arrangement: a moved rectangle is correct when both its X and Y lie within 40
    ''' pixels of its fixed one, inclusive. With a fixed X of 100, a moved X of 140 passes and 141
    ''' fails.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dobre As Integer = 0
        Dim zle As Integer = 0
        PictureBox2_nieRes.Visible = True
        ' The reference box is placed inside the work box at (0, 0) with a transparent background,
        ' so its coordinates match the work box and the correct layout shows over the user's one.
        PictureBox2_nieRes.Parent = PictureBox1_nieRes
        PictureBox2_nieRes.Location = New Point(0, 0)
        PictureBox2_nieRes.BackColor = Color.Transparent
        PictureBox2_nieRes.Enabled = False
        PictureBox1_nieRes.Enabled = False
        For indexx = 0 To glo.figgeoLocation_nieruchome.Count - 1
            If glo.figgeoLocation(indexx).X <= glo.figgeoLocation_nieruchome(indexx).X + 40 And glo.figgeoLocation(indexx).X >= glo.figgeoLocation_nieruchome(indexx).X - 40 And glo.figgeoLocation(indexx).Y <= glo.figgeoLocation_nieruchome(indexx).Y + 40 And glo.figgeoLocation(indexx).Y >= glo.figgeoLocation_nieruchome(indexx).Y - 40 Then
                'ok
                Dim p As New Pen(Color.LightGreen, 5)
                Dim g = PictureBox2_nieRes.CreateGraphics
                g.DrawRectangle(p, New Rectangle(glo.figgeoLocation(indexx).X, glo.figgeoLocation(indexx).Y, glo.figury(indexx).Width, glo.figury(indexx).Height))
                p.Dispose()
                g.Dispose()

                dobre += 1

            Else
                'nie ok
                Dim p As New Pen(Color.Tomato, 5)
                Dim g = PictureBox2_nieRes.CreateGraphics
                g.DrawRectangle(p, New Rectangle(glo.figgeoLocation(indexx).X, glo.figgeoLocation(indexx).Y, glo.figury(indexx).Width, glo.figury(indexx).Height))
                p.Dispose()
                g.Dispose()
                czerwone = True
                zle += 1

            End If
        Next
        ' Lets the outlines paint, holds them for half a second, then paints again before the
        ' labels and timer change.
        Application.DoEvents()
        Thread.Sleep(500)
        Application.DoEvents()
        ' Each correct picture scores a point. A round is won only when correct pictures outnumber
        ' wrong ones, so a 2–2 tie is a loss. A win adds a bonus equal to the picture count: 3
        ' right and 2 wrong out of 5 gives 3 + 5 = 8 points.
        punkty += dobre
        If dobre > zle Then
            ' At the top level the level stays put; otherwise it rises by one. Either way Timer2
            ' then starts the next round through reaktywacja.
            If poziom + 1 > maksymalnyPoziom Then
                'przejscie dzieki maxpoziomowi
                punkty += glo.figgeoLocation_nieruchome.Count

                Label2.Text = punkty.ToString
                Timer2.Start()
                Button2.Enabled = False
            Else
                'przejscie z uzyciem poziomów
                punkty += glo.figgeoLocation_nieruchome.Count
                poziom += 1
                Label2.Text = punkty.ToString
                Timer2.Start()
                Button2.Enabled = False
            End If
        Else
            ' A loss costs a chance. While some remain, the level falls by 2 only if it stays
            ' above 0, so level 5 becomes 3 but level 2 stays 2.
            szanse -= 1
            If szanse <> 0 Then
                If poziom - 2 > 0 Then
                    poziom -= 2
                End If
                Label3.Text = szanse.ToString
                Label2.Text = punkty.ToString
                Timer2.Start()
            Else
                'koniec info:"przegrana"
                Label3.Text = szanse.ToString
                ' On the last chance the points go to the first open host form, checked in the
                ' order dzien1, dzien7, dzien11, dzien21, losowe_treningi, through its default
                ' instance. Each adds the maximum score to najlepszeWyniki, adds the points to its
                ' total and list (0 when none), and enables its next-exercise picture.
                If Application.OpenForms().OfType(Of dzien1).Any Then
                    If punkty > 0 Then
                        dzien1.punkty_suma += punkty


                        dzien1.Label3.Text = dzien1.punkty_suma
                        dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        'max iloiscpuntkw ktore mozna uzuskac w tesnt cwiczeniu w danym dniu..
                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_UkladanieObrazkow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                        ' Progress history is written only when some points were earned;
                        ' na_loadzie is called before na_exicie, which receives the same
                        ' data_najwiekszaZBazy.
                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_UkladanieObrazkow", poziom)

                        dzien1.ListaPunktow.Add(punkty)
                    Else
                        dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))

                        dzien1.punkty_suma += 0

                        dzien1.Label3.Text = dzien1.punkty_suma
                        dzien1.ListaPunktow.Add(0)
                    End If
                    dzien1.PictureBox2.Enabled = True
                    dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien7).Any Then
                    If punkty > 0 Then
                        dzien7.punkty_suma += punkty
                        dzien7.Label3.Text = dzien7.punkty_suma
                        dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        'max iloiscpuntkw ktore mozna uzuskac w tesnt cwiczeniu w danym dniu..
                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_UkladanieObrazkow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_UkladanieObrazkow", poziom)
                        dzien7.ListaPunktow.Add(punkty)
                    Else
                        dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        dzien7.punkty_suma += punkty
                        dzien7.Label3.Text = dzien7.punkty_suma
                        dzien7.ListaPunktow.Add(0)
                    End If
                    dzien7.PictureBox2.Enabled = True
                    dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                    dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien11).Any Then
                    If punkty > 0 Then
                        dzien11.punkty_suma += punkty
                        dzien11.Label3.Text = dzien11.punkty_suma
                        dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))

                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_UkladanieObrazkow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_UkladanieObrazkow", poziom)

                        dzien11.ListaPunktow.Add(punkty)
                    Else
                        dzien11.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        dzien11.punkty_suma += punkty
                        dzien11.Label3.Text = dzien11.punkty_suma
                        dzien11.ListaPunktow.Add(0)
                    End If
                    dzien11.PictureBox2.Enabled = True
                    dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                    dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms().OfType(Of dzien21).Any Then
                    If punkty > 0 Then
                        dzien21.punkty_suma += punkty
                        dzien21.Label3.Text = dzien21.punkty_suma
                        dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        'max iloiscpuntkw ktore mozna uzuskac w tesnt cwiczeniu w danym dniu..
                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_UkladanieObrazkow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_UkladanieObrazkow", poziom)
                        dzien21.ListaPunktow.Add(punkty)
                    Else
                        dzien21.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        dzien21.punkty_suma += punkty
                        dzien21.Label3.Text = dzien21.punkty_suma
                        dzien21.ListaPunktow.Add(0)
                    End If
                    dzien21.PictureBox2.Enabled = True
                    dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

                ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
                    If punkty > 0 Then
                        losowe_treningi.punkty_suma += punkty
                        losowe_treningi.ListaPunktow.Add(punkty)
                        losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                        losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        'max iloiscpuntkw ktore mozna uzuskac w tesnt cwiczeniu w danym dniu..
                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_UkladanieObrazkow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_UkladanieObrazkow", poziom)
                    Else
                        losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_UkladanieObrazkow"))
                        losowe_treningi.punkty_suma += punkty
                        losowe_treningi.ListaPunktow.Add(0)
                        losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    End If
                    losowe_treningi.PictureBox2.Enabled = True
                    losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

                End If
                ' The end panel is shown whichever host was found, even when none is open.
                createEndPanel()
                Label2.Text = punkty.ToString
            End If

        End If
        ' Disabled on every path; a new round enables it again only when Timer1_Tick reaches zero.
        Button2.Enabled = False


    End Sub
    ''' <summary>
    ''' Blocks the game area and covers the whole control with black at alpha 100 of 255, then
    ''' centres the fixed 276 x 382 result panel on it.
    ''' </summary>
    Private Sub createEndPanel()
        Panel2_nieRes.Enabled = False
        Button2.Enabled = False
        Dim panelNakladka As New Panel
        With panelNakladka
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' The overlay is added before centring so the docked fill has given it the control's size.
        ' For an overlay 1100 pixels wide the panel X is (1100 - 276) / 2 = 412.
        Me.Controls.Add(panelNakladka)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            .Location = New Point((panelNakladka.Width - 276) / 2, (panelNakladka.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panelNakladka.Controls.Add(panel_odpowiedzi2)
        ' DzienneCwiczenia_class fills the panel using the final points and the exercise key.
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "Techniki_pamieciowe_UkladanieObrazkow")

        panelNakladka.BringToFront()
    End Sub
    ''' <summary>
    ''' Timer2 acts as a one-shot delay: it is stopped on its first tick, then the next round is
    ''' prepared.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        reaktywacja()
    End Sub
    ''' <summary>
    ''' Prepares the next round like start but keeps the points, the chances and the level set by
    ''' Button2_Click, and reuses the picture pool generated in start.
    ''' </summary>
    Private Sub reaktywacja()
        'przygotowanie programu do powtórki
        PictureBox1_nieRes.Enabled = True
        PictureBox2_nieRes.Enabled = True
        PictureBox2_nieRes.BringToFront()

        PictureBox1_nieRes.Enabled = False
        PictureBox1_nieRes.Image = Nothing
        PictureBox1_nieRes.BackColor = Color.White
        PictureBox1_nieRes.Invalidate()

        PictureBox2_nieRes.Enabled = True
        PictureBox2_nieRes.Image = Nothing
        PictureBox2_nieRes.BackColor = Color.White
        PictureBox2_nieRes.Invalidate()

        gs.DrawInPicture(PictureBox2_nieRes)
        czerwone = False

        glo.generatorwysWietlenia(PictureBox1_nieRes.Width, PictureBox1_nieRes.Height, poziom)
        Timer1.Start()
        ' The countdown restarts from 10. Timer1's first tick can only come after this handler
        ' returns, so setting the label after Start is enough.
        Label4.Text = "10"
    End Sub
    ''' <summary>
    ''' Scales the controls down when either side is below the 1100 x 680 reference, then re-anchors
    ''' the bottom panels; the game area is sized in every case.
    ''' </summary>
    Private Sub dzien1_zadanie1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim factor As Double
            ' The reference size is 1100 x 680. When both sides are smaller, the smaller ratio is
            ' used, e.g. 880 x 612 gives 0.8 and 0.9, so 0.8.
            If ((Me.Width < 1100) And (Me.Height < 680)) Then
                If Me.Width / 1100 <= Me.Height / 680 Then
                    factor = Me.Width / 1100
                Else
                    factor = Me.Height / 680
                End If
            Else
                If Me.Width < 1100 Then
                    factor = Me.Width / 1100
                Else
                    factor = Me.Height / 680
                End If
            End If

            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, factor, factor, False)

            ' Bottom bar: Panel5 at the left edge, Panel4 5 px right of it, Panel1 10 px from the
            ' right edge and Panel3 5 px left of Panel1, all 5 px above the bottom.
            Panel5.Location = New Point(10, Me.Height - 5 - Panel5.Height)
            Panel4.Location = New Point(15 + Panel5.Width, Me.Height - 5 - Panel5.Height)
            Panel1.Location = New Point(Me.Width - 10 - Panel1.Width, Panel4.Location.Y)
            Panel3.Location = New Point(Me.Width - Panel3.Width - Panel1.Width - 15, Panel4.Location.Y)
            Panel16.Location = New Point(2, 2)
        End If
        ' The game area spans the width less 10 px on each side and runs from Y = 3 to 3 px above
        ' Panel4, since its height works out to Panel4.Y - 6. With Panel4 at Y = 600 it is 594
        ' high.
        Panel2_nieRes.Size = New Size(Me.Width - 20, Me.Height - (6 + (Me.Height - Panel4.Location.Y)))
        Panel2_nieRes.Location = New Point(10, 3)
        Application.DoEvents()
    End Sub
End Class
