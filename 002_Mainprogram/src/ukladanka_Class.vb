''' <summary>
''' Runs a grid puzzle: the player drops a 2×2 piece with three colored cells and one gap onto a
''' board, and scores when placed cells touch neighbors of the same color. Stworzplansze builds the
''' board and deals the first current piece and a faded preview through wybieramy. After that,
''' events on the small locator panels drive everything. Hovering paints a translucent ghost
''' (pan_enter/pan_leave), and clicking validates with sprawdxCzyMozna, promotes the preview with
''' przesuwamy, deals a new preview and starts Timer1 to fade the piece in. The final tick commits
''' the colors, clears matches through sprawdz and sp, and ends the game when sprawdxCzyMozna2 finds
''' no spot for the next piece.
''' </summary>
Public Class ukladanka_Class
    Dim listaPaneli As New List(Of Panel)
    Dim random As New Random
    Dim wybrany As Integer
    ''' <summary>
    ''' Every background cell of the board with its column and row index; each lookup by coordinate
    ''' scans this list from the start.
    ''' </summary>
    Dim listaPaneliTla As New List(Of Tuple(Of Panel, Integer, Integer))
    ''' <summary>
    ''' Name, column and row of each clickable locator; a locator at (c, r) addresses the four cells
    ''' (c, r), (c, r+1), (c+1, r) and (c+1, r+1).
    ''' </summary>
    Dim listaLokalizujacych As New List(Of Tuple(Of String, Integer, Integer))
    ''' <summary>
    ''' The background color also marks an empty cell and an empty piece slot; every fit and match
    ''' check compares against it.
    ''' </summary>
    Dim kolorTla As Color = Color.White

    'pola do przenosznych
    Private WithEvents Timer1 As New Timer() With {.Interval = 10}
    Private WithEvents panel1 As New Panel
    ''' <summary>
    ''' WithEvents fields: when Stworzplansze reassigns them to the caller's panels, the Handles
    ''' clauses below follow, so the Paint handlers draw on the panels passed in. Slots 1 to 4 are
    ''' the current piece's top-left, bottom-left, top-right and bottom-right cells.
    ''' </summary>
    Private WithEvents panel_1 As New Panel
    Private WithEvents panel_2 As New Panel
    Private WithEvents panel_3 As New Panel
    Private WithEvents panel_4 As New Panel

    ''' <summary>
    ''' Preview slots with the same layout as panel_1..panel_4, colored at alpha 100 until
    ''' przesuwamy promotes them.
    ''' </summary>
    Private WithEvents panel_11 As New Panel
    Private WithEvents panel_21 As New Panel
    Private WithEvents panel_31 As New Panel
    Private WithEvents panel_41 As New Panel

    'pola do duchow
    Private WithEvents duchd1 As New Panel
    ''' <summary>
    ''' Caller-supplied panels; after each placement the ghost references point here, so pan_leave
    ''' no longer recolors the board cells just placed.
    ''' </summary>
    Private WithEvents duchd2 As New Panel
    Private WithEvents duchd3 As New Panel
    Private WithEvents duchd4 As New Panel
    ''' <summary>
    ''' Used only for positioning: the board is placed 5 pixels below its bottom edge, and the
    ''' height check in Stworzplansze starts there.
    ''' </summary>
    Private WithEvents panel3 As New Panel
    Dim poz As Integer
    ''' <summary>
    ''' Double because each cleared cell is worth half a point; the label shows the floored value.
    ''' </summary>
    Dim punkty As Double = 0
    ''' <summary>
    ''' Counts every click on a locator, including clicks whose placement is rejected.
    ''' </summary>
    Dim ruch As Integer
    Dim labelRuch, labelpunkty As Label

    ''' <summary>
    ''' Cells being faded in, each with its final color; filled in pan_Click and read by
    ''' Timer1_Tick.
    ''' </summary>
    Dim listaPojawiania As New List(Of Tuple(Of Panel, Color))
    ''' <summary>
    ''' Fade alpha counter: reset to 0 on placement, raised by 50 on each tick.
    ''' </summary>
    Dim licznik As Integer = 0
    ''' <summary>
    ''' Locator coordinates of the last placement, kept so the final fade tick can run the match
    ''' check there.
    ''' </summary>
    Dim publicloc1 As Integer
    Dim publicloc2 As Integer

    ''' <summary>
    ''' Rebuilds the board for level poziom at scale factor proc, rewires all fields to the caller's
    ''' panels and labels, resets score and moves, then deals the first piece and preview. It must
    ''' run before any locator event, because the handlers use the labels and lists it sets.
    ''' </summary>
    Sub Stworzplansze(ByRef pan1 As Panel, ByRef pan3 As Panel, ByRef pan_1 As Panel, ByRef pan_2 As Panel, ByRef pan_3 As Panel, ByRef pan_4 As Panel, ByRef pan_11 As Panel, ByRef pan_21 As Panel, ByRef pan_31 As Panel, ByRef pan_41 As Panel, ByVal poziom As Integer, ByRef duch_1 As Panel, ByRef duch_2 As Panel, ByRef duch_3 As Panel, ByRef duch_4 As Panel, proc As Double, ByRef lab1 As Label, ByRef lab2 As Label)
        ' Disposes in reverse index order because disposing a child removes it from the
        ' collection, which would shift later indices during a forward loop.
        For i = pan1.Controls.Count - 1 To 0 Step -1
            pan1.Controls(i).Dispose()
        Next
        pan1.Controls.Clear()
        punkty = 0
        ruch = 0
        labelRuch = lab2
        labelpunkty = lab1
        labelRuch.Text = ruch.ToString
        labelpunkty.Text = punkty.ToString
        panel1 = pan1
        panel3 = pan3
        panel_1 = pan_1
        panel_2 = pan_2
        panel_3 = pan_3
        panel_4 = pan_4
        panel_11 = pan_11
        panel_21 = pan_21
        panel_31 = pan_31
        panel_41 = pan_41
        duchd1 = duch_1
        duchd2 = duch_2
        duchd3 = duch_3
        duchd4 = duch_4

        poz = poziom

        listaPaneliTla.Clear()
        listaLokalizujacych.Clear()

        Dim x As Integer
        Dim y As Integer
        ' Here x is the locator row count and y the column count; both start at 3 + level, so
        ' level 1 gives 4×4 locators over 5×5 cells.
        y = 3 + poz
        x = 3 + poz

        ' Trades rows for columns until the board fits above the parent's bottom: with proc 1 and
        ' level 1 the height is 4*50+48 = 248; if that is too tall, the loop tries 3 rows and 5
        ' columns (198 high), and so on.
        If (panel3.Location.Y + panel3.Height + 5) + x * (50 * proc) + 48 * proc > panel1.Parent.Height Then
            Do
                x = x - 1
                y = y + 1
            Loop Until (panel3.Location.Y + panel3.Height + 5) + x * (50 * proc) + 48 * proc < panel1.Parent.Height
        End If

        panel1.Size = New Size(y * (50 * proc) + 48 * proc, x * (50 * proc) + 48 * proc)
        ' Centers horizontally in the parent and places the board 5 pixels below panel3.
        panel1.Location = New Point((pan1.Parent.Width - panel1.Width) / 2, (panel3.Location.Y + panel3.Height + 5))
        ' Locators are added before cells, so they sit in front in z-order. Each sits at the
        ' corner shared by cells (cx, cy) and (cx+1, cy+1): with proc 1, locator (0,0) spans
        ' 45..55 around the cell border near 50.
        For cx = 0 To y - 1
            For cy = 0 To x - 1
                'pole lokalizacyjne
                Dim pan As New Panel
                pan.Location = New Point(45 * proc + cx * (49 * proc), 45 * proc + cy * (49 * proc))
                pan.Size = New Size(10 * proc, 10 * proc)
                pan.BackColor = Color.Black
                pan.Name = "panL_" & cx.ToString & cy.ToString
                AddHandler pan.Click, AddressOf pan_Click
                AddHandler pan.MouseEnter, AddressOf pan_enter
                AddHandler pan.MouseLeave, AddressOf pan_leave
                listaLokalizujacych.Add(Tuple.Create(pan.Name, cx, cy))
                pan.Cursor = Cursors.Hand
                panel1.Controls.Add(pan)
            Next
        Next

        ' Creates one more cell than locators in each direction, so all four cells addressed by
        ' the last locator in a row or column exist.
        For cx = 0 To y
            For cy = 0 To x
                Dim pan As New Panel
                pan.Location = New Point(1 + cx * (49 * proc), 1 + cy * (49 * proc))
                pan.BackColor = kolorTla
                pan.Size = New Size(49 * proc, 49 * proc)
                pan.Name = "pan_" & cx.ToString & cy.ToString
                listaPaneliTla.Add(Tuple.Create(pan, cx, cy))
                pan.BorderStyle = BorderStyle.FixedSingle
                panel1.Controls.Add(pan)
            Next
        Next

        ' Deals the current piece at full opacity and the preview at alpha 100.
        wybieramy(panel_1, panel_2, panel_3, panel_4, 255)
        wybieramy(panel_11, panel_21, panel_31, panel_41, 100)

    End Sub

    ''' <summary>
    ''' Handles a click on a locator: counts the move even if it is rejected and finishes any fade
    ''' still running. If the piece fits, it schedules the piece's cells to fade in and rotates in
    ''' the next piece.
    ''' </summary>
    Sub pan_Click(sender As Object, e As EventArgs)
        Dim x, y As Integer
        Dim ok As Boolean
        ruch += 1

        labelRuch.Text = ruch.ToString
        ' Here x and y are the locator's column and row (Item2, Item3), not the row and column
        ' counts used in Stworzplansze.
        For i = 0 To listaLokalizujacych.Count - 1
            If (listaLokalizujacych(i).Item1 = DirectCast(sender, Panel).Name) Then
                x = listaLokalizujacych(i).Item2
                y = listaLokalizujacych(i).Item3
                Exit For
            End If
        Next

        ' A click during a fade forces the previous placement to complete: 255 plus the tick's 50
        ' passes the threshold, so colors are committed and matches cleared before this move is
        ' checked. pan_leave first removes the ghost painted by hover.
        If Timer1.Enabled Then
            pan_leave(sender, e)
            licznik = 255
            Timer1_Tick(Timer1, EventArgs.Empty)
        End If

        ' sprawdxCzyMozna also accepts cells showing this piece's ghost color, since hovering has
        ' usually painted them already.
        ok = sprawdxCzyMozna(x, y)

        If ok = True Then
            listaPojawiania.Clear()

            ' Slot mapping: panel_1 goes to (x, y), panel_2 to (x, y+1), panel_3 to (x+1, y) and
            ' panel_4 to (x+1, y+1); the empty slot is skipped, so its cell keeps whatever it
            ' holds.
            If panel_1.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x And listaPaneliTla(i).Item3 = y Then
                        listaPojawiania.Add(Tuple.Create(listaPaneliTla(i).Item1, panel_1.BackColor))
                        Exit For
                    End If

                Next
            End If

            If panel_2.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x And listaPaneliTla(i).Item3 = y + 1 Then
                        listaPojawiania.Add(Tuple.Create(listaPaneliTla(i).Item1, panel_2.BackColor))
                        Exit For
                    End If

                Next
            End If
            If panel_3.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x + 1 And listaPaneliTla(i).Item3 = y Then
                        listaPojawiania.Add(Tuple.Create(listaPaneliTla(i).Item1, panel_3.BackColor))
                        Exit For
                    End If

                Next
            End If
            If panel_4.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x + 1 And listaPaneliTla(i).Item3 = y + 1 Then
                        listaPojawiania.Add(Tuple.Create(listaPaneliTla(i).Item1, panel_4.BackColor))
                        Exit For
                    End If

                Next
            End If
            licznik = 0
            publicloc1 = x
            publicloc2 = y

            ' The order matters: the fade colors were captured above from the current piece before
            ' przesuwamy overwrites it with the preview.
            Timer1.Start()
            przesuwamy()
            ' The new preview is dealt with panel_21 and panel_31 in swapped argument positions
            ' relative to Stworzplansze, which changes only which slot a given random layout
            ' leaves empty.
            wybieramy(panel_11, panel_31, panel_21, panel_41, 100)
            ' Points the ghost references away from the cells just placed; otherwise the following
            ' MouseLeave would reset them to background mid-fade.
            duch1 = duchd1
            duch2 = duchd2
            duch3 = duchd3
            duch4 = duchd4
        End If

    End Sub

    ''' <summary>
    ''' Fades placed cells in: each 10 ms tick adds 50 to the alpha, giving 50, 100, 150, 200, 250,
    ''' and the sixth tick (300) commits the placement.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        licznik += 50
        If licznik >= 255 Then
            Timer1.Stop()
            For i = 0 To listaPojawiania.Count - 1
                listaPojawiania(i).Item1.BackColor = listaPojawiania(i).Item2
            Next
            ' Matches are checked only after full colors are set, because sp compares exact colors
            ' including alpha.
            sprawdz(publicloc1, publicloc2)
            Dim bl As New List(Of Boolean)
            ' Game-over test: the new current piece, already promoted by przesuwamy, is tried at
            ' every locator with sprawdxCzyMozna2.
            For Each pl In listaLokalizujacych
                bl.Add(sprawdxCzyMozna2(pl.Item2, pl.Item3, panel_1, panel_2, panel_3, panel_4))
            Next
            If bl.Contains(True) = False Then
                panel1.Enabled = False
                For i = 0 To listaPaneliTla.Count - 1
                    ' Paints the remaining empty cells black to mark the finished board, then
                    ' hands the floored score to ukladanka.PrzydzielPunkty.
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Then
                        listaPaneliTla(i).Item1.BackColor = Color.Black
                    End If

                Next
                ukladanka.PrzydzielPunkty(Math.Floor(punkty))
                panel1.Enabled = False
            End If


        Else
            For i = 0 To listaPojawiania.Count - 1
                listaPojawiania(i).Item1.Refresh()
                ' Color.FromArgb(alpha, base) keeps the final color's RGB and replaces only its
                ' alpha.
                listaPojawiania(i).Item1.BackColor = Color.FromArgb(licznik, listaPojawiania(i).Item2)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Deals a random piece into four slot panels: it picks one of four layouts that leave exactly
    ''' one slot at background and gives the other three distinct colors at alpha jasnosc.
    ''' </summary>
    Private Sub wybieramy(ByRef pan1 As Panel, ByRef pan2 As Panel, ByRef pan3 As Panel, ByRef pan4 As Panel, jasnosc As Integer)
        Dim x As Integer
        ' x picks the layout by the slot left empty: 0 leaves pan4 empty, 1 leaves pan3, 2 leaves
        ' pan1, and 3 leaves pan2.
        x = random.Next(0, 4)
        wybrany = x

        pan1.BackColor = kolorTla
        pan2.BackColor = kolorTla
        pan3.BackColor = kolorTla
        pan4.BackColor = kolorTla
        Dim ListaKolorow As New List(Of Color)

        ListaKolorow.Add(Color.FromArgb(100, 185 + 2, 130 + 2))
        ListaKolorow.Add(Color.FromArgb(94, 193, 235))
        ListaKolorow.Add(Color.FromArgb(217, 187, 213))
        ListaKolorow.Add(Color.FromArgb(245, 209, 13))
        ' Levels above 3 and above 5 add a fifth and a sixth color. Only indices 0 to 3 of the
        ' shuffled list are drawn, so a piece uses three of the first four shuffled colors.
        If (poz > 3) Then
            ListaKolorow.Add(Color.FromArgb(235, 131, 60))
        End If
        If (poz > 5) Then
            ListaKolorow.Add(Color.FromArgb(239, 150, 144))
        End If
        ' Shuffles by sorting on a random key per element.
        ListaKolorow = ListaKolorow.OrderBy(Function(c) random.Next()).ToList()


        ' bools marks which of the four drawn indices are taken, so each retry loop draws until it
        ' finds an unused one; with three picks from four, an unused index always remains.
        Dim bools As New List(Of Boolean)
        For i = 0 To 3
            bools.Add(False)
        Next

        If x = 0 Then
            Dim k As Integer
            k = random.Next(0, 4)
            pan1.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k))
            bools(k) = True
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan2.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan3.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop

        ElseIf x = 1 Then
            Dim k As Integer
            k = random.Next(0, 4)
            pan1.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k))
            bools(k) = True
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan2.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan4.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop
        ElseIf x = 2 Then
            Dim k As Integer
            k = random.Next(0, 4)
            pan2.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k))
            bools(k) = True
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan3.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan4.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop

        Else
            Dim k As Integer
            k = random.Next(0, 4)
            pan1.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k))
            bools(k) = True
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan3.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop
            Do
                Dim k2 As Integer
                k2 = random.Next(0, 4)
                If bools(k2) = False Then
                    pan4.BackColor = Color.FromArgb(jasnosc, ListaKolorow.Item(k2))
                    bools(k2) = True
                    Exit Do
                End If
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Tells whether the current piece fits at locator (lok1, lok2). For each non-empty slot, the
    ''' target cell must be background or show that slot's color at alpha 100, as painted by
    ''' pan_enter. The first blocked cell returns False.
    ''' </summary>
    Private Function sprawdxCzyMozna(lok1 As Integer, lok2 As Integer) As Boolean
        If panel_1.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 And listaPaneliTla(i).Item3 = lok2 Then
                    ' Example: a cell ghosted with panel_1's color at alpha 100 counts as free,
                    ' while any committed color, or another slot's ghost, blocks.
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Or listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_1.BackColor)) Then

                    Else
                        Return False
                    End If
                    Exit For
                End If
            Next
        End If
        If panel_2.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 And listaPaneliTla(i).Item3 = lok2 + 1 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Or listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_2.BackColor)) Then

                    Else
                        Return False
                    End If
                    Exit For
                End If
            Next
        End If
        If panel_3.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 + 1 And listaPaneliTla(i).Item3 = lok2 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Or listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_3.BackColor)) Then

                    Else
                        Return False
                    End If
                    Exit For
                End If
            Next
        End If
        If panel_4.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 + 1 And listaPaneliTla(i).Item3 = lok2 + 1 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Or listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_4.BackColor)) Then

                    Else
                        Return False
                    End If
                    Exit For
                End If
            Next
        End If
        Return True

    End Function

    ''' <summary>
    ''' Runs the same fit test for any four slot panels, but only strict background counts as free,
    ''' so ghost-colored cells block here.
    ''' </summary>
    Private Function sprawdxCzyMozna2(lok1 As Integer, lok2 As Integer, ByRef pan1 As Panel, ByRef pan2 As Panel, ByRef pan3 As Panel, ByRef pan4 As Panel) As Boolean
        If pan1.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 And listaPaneliTla(i).Item3 = lok2 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Then

                    Else
                        Return False
                    End If
                    Exit For
                End If

            Next
        End If
        If pan2.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 And listaPaneliTla(i).Item3 = lok2 + 1 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Then

                    Else
                        Return False
                    End If
                    Exit For
                End If
            Next
        End If
        If pan3.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 + 1 And listaPaneliTla(i).Item3 = lok2 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Then

                    Else
                        Return False
                    End If
                End If
            Next
        End If
        If pan4.BackColor <> kolorTla Then

            For i = 0 To listaPaneliTla.Count - 1
                If listaPaneliTla(i).Item2 = lok1 + 1 And listaPaneliTla(i).Item3 = lok2 + 1 Then
                    If listaPaneliTla(i).Item1.BackColor = kolorTla Then

                    Else
                        Return False
                    End If
                End If
            Next
        End If
        Return True

    End Function

    Dim listaDoWyzerowania As New List(Of Panel)

    ''' <summary>
    ''' Clears same-color groups around a placement at (lok1, lok2) and scores them. All four
    ''' covered cells are examined before any is cleared, so a match found for one cell is not lost
    ''' when another is cleared.
    ''' </summary>
    Private Sub sprawdz(lok1 As Integer, lok2 As Integer)
        sp(lok1, lok2)
        sp(lok1 + 1, lok2)
        sp(lok1, lok2 + 1)
        sp(lok1 + 1, lok2 + 1)
        For i = 0 To listaDoWyzerowania.Count - 1
            listaDoWyzerowania(i).BackColor = kolorTla
        Next
        ' A panel can be collected more than once, as a neighbor of two placed cells or as both
        ' neighbor and center, so points count distinct panels.
        Dim nowa As New List(Of Panel)
        For i = 0 To listaDoWyzerowania.Count - 1
            If nowa.Contains(listaDoWyzerowania(i)) = False Then
                nowa.Add(listaDoWyzerowania(i))

            End If
        Next

        ' Each distinct cleared cell is worth half a point: a pair gives 1, and a run of three
        ' around a placed center gives 1.5, shown as 1.
        punkty += nowa.Count / 2
        labelpunkty.Text = Math.Floor(punkty).ToString

        listaDoWyzerowania.Clear()

    End Sub

    ''' <summary>
    ''' Adds to listaDoWyzerowania each left, right, upper and lower neighbor of cell (lok1, lok2)
    ''' that has exactly the same color, plus the cell itself if any matched. An empty cell adds
    ''' nothing.
    ''' </summary>
    Private Sub sp(lok1 As Integer, lok2 As Integer)
        Dim ok As Boolean = False
        Dim col As Color
        Dim pan As Panel
        For i = 0 To listaPaneliTla.Count - 1
            If listaPaneliTla(i).Item2 = lok1 And listaPaneliTla(i).Item3 = lok2 Then
                col = listaPaneliTla(i).Item1.BackColor
                pan = listaPaneliTla(i).Item1
                Exit For
            End If
        Next
        If col = kolorTla Then
            Return
        End If

        'horizontal
        Dim h As New Integer
        Dim h2 As New Integer
        ' The i >= 0 test skips negative indexes; an index past the last column or row simply
        ' matches no cell in the list.
        h = lok1 - 1
        h2 = lok1 + 1
        For i = h To h2

            If i >= 0 And i <> lok1 Then
                For j = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(j).Item2 = i And listaPaneliTla(j).Item3 = lok2 Then
                        If listaPaneliTla(j).Item1.BackColor = col Then
                            ok = True
                            listaDoWyzerowania.Add(listaPaneliTla(j).Item1)
                        End If

                    End If

                Next
            End If
        Next

        Dim v As New Integer
        Dim v2 As New Integer
        v = lok2 - 1
        v2 = lok2 + 1
        For i = v To v2

            If i >= 0 And i <> lok2 Then
                For j = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(j).Item2 = lok1 And listaPaneliTla(j).Item3 = i Then
                        If listaPaneliTla(j).Item1.BackColor = col Then
                            ok = True
                            listaDoWyzerowania.Add(listaPaneliTla(j).Item1)
                        End If

                    End If

                Next
            End If
        Next
        ' The center cell is added once, and only if at least one neighbor matched.
        If ok = True Then

            listaDoWyzerowania.Add(pan)
        End If

    End Sub

    ''' <summary>
    ''' Cells currently showing the hover ghost; they start as detached panels so the first reset in
    ''' pan_enter or pan_leave has something to recolor.
    ''' </summary>
    Dim duch1 As New Panel
    Dim duch2 As New Panel
    Dim duch3 As New Panel
    Dim duch4 As New Panel

    ''' <summary>
    ''' On hover, erases the previous ghost and, if the current piece fits at this locator, paints
    ''' its three cells at alpha 100 and remembers them for pan_leave.
    ''' </summary>
    Private Sub pan_enter(sender As Object, e As EventArgs)
        duch1.BackColor = kolorTla
        duch2.BackColor = kolorTla
        duch3.BackColor = kolorTla
        duch4.BackColor = kolorTla
        Dim x, y As Integer
        Dim ok As Boolean
        For i = 0 To listaLokalizujacych.Count - 1
            If (listaLokalizujacych(i).Item1 = DirectCast(sender, Panel).Name) Then
                x = listaLokalizujacych(i).Item2
                y = listaLokalizujacych(i).Item3
                Exit For
            End If
        Next

        ok = sprawdxCzyMozna(x, y)
        If ok = True Then

            ' A slot left empty keeps its old duch reference; that panel was already reset to
            ' background at the top of this method.
            If panel_1.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x And listaPaneliTla(i).Item3 = y Then
                        duch1 = listaPaneliTla(i).Item1
                        listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_1.BackColor))
                        Exit For
                    End If

                Next
            End If

            If panel_2.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x And listaPaneliTla(i).Item3 = y + 1 Then
                        duch2 = listaPaneliTla(i).Item1
                        listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_2.BackColor))
                        Exit For
                    End If

                Next
            End If
            If panel_3.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x + 1 And listaPaneliTla(i).Item3 = y Then
                        duch3 = listaPaneliTla(i).Item1
                        listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_3.BackColor))
                        Exit For
                    End If

                Next
            End If
            If panel_4.BackColor <> kolorTla Then

                For i = 0 To listaPaneliTla.Count - 1
                    If listaPaneliTla(i).Item2 = x + 1 And listaPaneliTla(i).Item3 = y + 1 Then
                        duch4 = listaPaneliTla(i).Item1
                        listaPaneliTla(i).Item1.BackColor = (Color.FromArgb(100, panel_4.BackColor))
                        Exit For
                    End If

                Next
            End If

        End If
    End Sub
    ''' <summary>
    ''' Resets the remembered ghost cells to background; pan_Click also calls it before forcing a
    ''' running fade to finish.
    ''' </summary>
    Private Sub pan_leave(sender As Object, e As EventArgs)
        duch1.BackColor = kolorTla
        duch2.BackColor = kolorTla
        duch3.BackColor = kolorTla
        duch4.BackColor = kolorTla
    End Sub

    ''' <summary>
    ''' Promotes the preview to the current piece at full opacity; the empty preview slot leaves the
    ''' matching current slot empty.
    ''' </summary>
    Private Sub przesuwamy()
        If panel_11.BackColor = kolorTla Then
            panel_1.BackColor = kolorTla
        Else
            panel_1.BackColor = (Color.FromArgb(255, panel_11.BackColor))
        End If


        If panel_21.BackColor = kolorTla Then
            panel_2.BackColor = kolorTla
        Else
            panel_2.BackColor = (Color.FromArgb(255, panel_21.BackColor))
        End If

        If panel_31.BackColor = kolorTla Then
            panel_3.BackColor = kolorTla
        Else
            panel_3.BackColor = (Color.FromArgb(255, panel_31.BackColor))
        End If


        If panel_41.BackColor = kolorTla Then
            panel_4.BackColor = kolorTla
        Else
            panel_4.BackColor = (Color.FromArgb(255, panel_41.BackColor))
        End If

    End Sub

    ''' <summary>
    ''' Outlines a non-empty current slot in dark gray; the border follows e.ClipRectangle, the area
    ''' being repainted.
    ''' </summary>
    Private Sub Panel_1_Paint(sender As Object, e As PaintEventArgs) Handles panel_1.Paint
        If panel_1.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
        End If

    End Sub
    Private Sub Panel_2_Paint(sender As Object, e As PaintEventArgs) Handles panel_2.Paint
        If panel_2.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
        End If

    End Sub
    Private Sub Panel_3_Paint(sender As Object, e As PaintEventArgs) Handles panel_3.Paint
        If panel_3.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
        End If

    End Sub
    Private Sub Panel_4_Paint(sender As Object, e As PaintEventArgs) Handles panel_4.Paint
        If panel_4.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
        End If

    End Sub
    ''' <summary>
    ''' Outlines a non-empty preview slot in light gray; the other preview handlers below do the
    ''' same for their slots.
    ''' </summary>
    Private Sub Panel_11_Paint(sender As Object, e As PaintEventArgs) Handles panel_11.Paint
        If panel_11.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.LightGray, ButtonBorderStyle.Solid)
        End If

    End Sub
    Private Sub Panel_21_Paint(sender As Object, e As PaintEventArgs) Handles panel_21.Paint
        If panel_21.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.LightGray, ButtonBorderStyle.Solid)
        End If

    End Sub
    Private Sub Panel_31_Paint(sender As Object, e As PaintEventArgs) Handles panel_31.Paint
        If panel_31.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.LightGray, ButtonBorderStyle.Solid)
        End If
    End Sub
    Private Sub Panel_41_Paint(sender As Object, e As PaintEventArgs) Handles panel_41.Paint
        If panel_41.BackColor <> kolorTla Then
            ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.LightGray, ButtonBorderStyle.Solid)
        End If
    End Sub


End Class
