''' <summary>
''' Runs a memory counting exercise. A square grid of randomly chosen pictures is laid out, and the
''' player then drags each distinct picture from a source row into a row of answer slots joined by ≤
''' signs, ordering them by how often they appeared. TworzLosowyWyk must run first, since it picks
''' the pictures and fills lista_pierwsza with their counts. TworztabeleOdpowiedzi then builds both
''' rows from those pictures. The drag, drop and double-click handlers move pictures between the
''' rows and carry the matching counts between lista_pierwsza (per source box) and lista_druga (per
''' slot), so each count follows its picture until sprawdz grades the slot order.
''' </summary>
Public Class Liczenie_w_pamieci_Class
    Dim RandomNum As New Random()
    Dim zasoby As New Zasoby()
    Dim sprawdzbutton As Button = New Button()
    Dim iloscelementow As Integer
    Dim wylosowaneObrazki As List(Of Bitmap) = New List(Of Bitmap)()
    ''' <summary>
    ''' One flag per available picture, set once that picture is drawn, so no picture is drawn twice
    ''' in a round.
    ''' </summary>
    Dim wylosowaneObrazki_true As List(Of Boolean) = New List(Of Boolean)()
    ''' <summary>
    ''' How many grid cells show each drawn picture, indexed like wylosowaneObrazki.
    ''' </summary>
    Dim wylosowaneObrazki_ilosci As List(Of Integer) = New List(Of Integer)()
    ''' <summary>
    ''' Count for the picture currently in each source box, by box index; it becomes 0 once the box
    ''' is emptied.
    ''' </summary>
    Dim lista_pierwsza As List(Of Integer) = New List(Of Integer)()
    ''' <summary>
    ''' Count for the picture currently in each answer slot, by slot index; it stays 0 while the
    ''' slot is empty.
    ''' </summary>
    Dim lista_druga As List(Of Integer) = New List(Of Integer)()

    Dim listaPCBox1 As List(Of PictureBox) = New List(Of PictureBox)()
    Dim listaPCBox2 As List(Of PictureBox) = New List(Of PictureBox)()
    ''' <summary>
    ''' Source box of the drag in progress, set in _PictureBox_MouseMove and read by the drop
    ''' handler.
    ''' </summary>
    Dim pic As PictureBox
    Dim panel_odpowiedzi1 As Panel
    Dim panel_odpowiedzi2 As Panel
    ''' <summary>
    ''' Index of the dragged or refilled source box in listaPCBox1 and lista_pierwsza.
    ''' </summary>
    Dim liczbaPrzetrzymanie As Integer
    Dim liczbaPrzetrzymanie2 As Integer


    Public Sub TworzLosowyWyk(ByRef _panel As Panel, ByVal poziomTrudnosci As Integer, ByVal iloscE As Integer)

        wylosowaneObrazki.Clear()
        wylosowaneObrazki_true.Clear()
        wylosowaneObrazki_ilosci.Clear()
        zasoby.ilosci_obrazkiD0Liczenia_w_pamieci.Clear()
        zasoby.GenerujListeObrazkow()
        For j As Integer = 0 To zasoby.ilosci_obrazkiD0Liczenia_w_pamieci.Count - 1 Step 1
            wylosowaneObrazki_true.Add(False)
        Next
        Dim row_int As Integer
        Dim column_int As Integer
        Dim rozmiar As Integer
        Dim indexsss As Integer
        Dim i As Integer = 0
        ' Draws 4 + iloscE distinct indices by retrying on repeats, so the loop can end only if
        ' the flag list holds at least that many entries.
        While i < 4 + iloscE
            Dim j1 As Integer = RandomNum.[Next](0, wylosowaneObrazki_true.Count)
            If Not wylosowaneObrazki_true(j1) Then
                wylosowaneObrazki_true(j1) = True
                wylosowaneObrazki_ilosci.Add(0)
                i += 1
                wylosowaneObrazki.Add(zasoby.obrazkiD0Liczenia_w_pamieci(j1))
            End If

        End While
        iloscelementow = iloscE
        _panel.Controls.Clear()
        ' The grid is square, with 4 + poziomTrudnosci cells per side; at level 1 that gives 25
        ' cells.
        row_int = 4 + poziomTrudnosci
        column_int = 4 + poziomTrudnosci
        ' Cell side is the panel width split evenly; a 400-pixel panel at level 1 gives 400 / 5 =
        ' 80 pixels.
        rozmiar = CInt(_panel.Width / column_int)
        For row As Integer = 0 To row_int - 1

            For column As Integer = 0 To column_int - 1
                indexsss = 1
                ' Any drawn picture can land in any cell, so a drawn picture may appear in no cell
                ' and keep a count of 0.
                indexsss = RandomNum.[Next](0, 4 + iloscE)
                Dim _pictureBox As PictureBox = New PictureBox()
                _pictureBox.BackColor = Color.White
                _pictureBox.Size = New Size(rozmiar, rozmiar)
                _pictureBox.SizeMode = PictureBoxSizeMode.StretchImage
                _pictureBox.Image = wylosowaneObrazki(indexsss)
                wylosowaneObrazki_ilosci(indexsss) += 1
                ' Row drives X and column drives Y; because the grid is square, every cell is
                ' still filled exactly once.
                _pictureBox.Location = New Point(row * rozmiar, column * rozmiar)

                _panel.Controls.Add(_pictureBox)
            Next
        Next
        lista_pierwsza.Clear()
        lista_druga.Clear()
        ' Copies the counts in drawing order, matching the order of the source boxes that
        ' TworztabeleOdpowiedzi builds; every slot count starts at 0.
        For i1 As Integer = 0 To 3 + iloscelementow Step 1
            lista_pierwsza.Add(wylosowaneObrazki_ilosci(i1))
            lista_druga.Add(0)

        Next

    End Sub
    ''' <summary>
    ''' Builds the source row in _panel, one box per drawn picture at index i, and the same number
    ''' of empty answer slots in _panel2. It reads iloscelementow, so TworzLosowyWyk must have run
    ''' first.
    ''' </summary>
    Public Sub TworztabeleOdpowiedzi(ByRef _panel As Panel, ByVal poziomTrudnosci As Integer, ByRef _panel2 As Panel)
        _panel.Controls.Clear()
        panel_odpowiedzi1 = _panel
        panel_odpowiedzi2 = _panel2
        _panel2.Controls.Clear()
        listaPCBox1.Clear()
        listaPCBox2.Clear()
        For i As Integer = 0 To 3 + iloscelementow
            Dim _pictureBox As New PictureBox()
            Dim _PictureBox2 As New PictureBox()
            Dim lbl As Label = New Label()

            With _pictureBox
                .Name = "_picturebox"
                .Size = New Size(_panel.Height - 30, _panel.Height - 30)
                .Location = New Point(i * _panel.Height + 10, 5)
                .BackColor = Color.White
                .SizeMode = PictureBoxSizeMode.CenterImage
                .Image = wylosowaneObrazki(i)
                .AllowDrop = True
                .Cursor = Cursors.Hand
            End With
            ' Only source boxes can start a drag; slots only accept drops and double-clicks.
            AddHandler _pictureBox.MouseMove, AddressOf _PictureBox_MouseMove
            listaPCBox1.Add(_pictureBox)
            _panel.Controls.Add(_pictureBox)

            With _PictureBox2
                .Size = New Size(_panel2.Height - 30, _panel2.Height - 30)
                If i = 0 Then
                    .Location = New Point(5, 5)
                Else
                    .Location = New Point(i * (_panel2.Height + 10) + 5, 5)
                End If


                .SizeMode = PictureBoxSizeMode.CenterImage
                .Image = Nothing
                .BorderStyle = BorderStyle.FixedSingle
                .AllowDrop = True

            End With

            ' A ≤ label follows each slot except the one at index 3 + poziomTrudnosci, which is
            ' the last slot only when iloscE equals poziomTrudnosci.
            If Not i = 4 + poziomTrudnosci - 1 Then
                With lbl
                    .Text = "≤"
                    .Font = New Font("Arial", 25, FontStyle.Bold)
                    .Size = New Size(40, 40)
                    If i = 0 Then
                        .Location = New Point(5 + _PictureBox2.Width, CInt((_PictureBox2.Width / 2) + 5))
                    Else
                        .Location = New Point(i * (_panel2.Height + 10) + 5 + _panel2.Height - 30, CInt((_PictureBox2.Width / 2) + 5))
                    End If

                End With
                _panel2.Controls.Add(lbl)
            End If

            AddHandler _PictureBox2.DragEnter, AddressOf _PictureBox2_DragEnter
            AddHandler _PictureBox2.DragDrop, AddressOf _PictureBox2_DragDrop
            AddHandler _PictureBox2.MouseDoubleClick, AddressOf _PictureBox2_MouseDoubleClick

            _panel2.Controls.Add(_PictureBox2)
            listaPCBox2.Add(_PictureBox2)
        Next

    End Sub
    ''' <summary>
    ''' Sends a slot's picture back to an empty source box and moves its count with it.
    ''' </summary>
    Private Sub _PictureBox2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If CType(sender, PictureBox).Image IsNot Nothing Then
            ' The loop does not stop at the first empty box; later empty boxes receive the slot's
            ' now-cleared image and its cleared count of 0.
            For Each _pictureBox As PictureBox In panel_odpowiedzi1.Controls
                If _pictureBox.Image Is Nothing Then
                    _pictureBox.Image = CType(sender, PictureBox).Image
                    CType(sender, PictureBox).Image = Nothing

                    liczbaPrzetrzymanie = listaPCBox1.IndexOf(_pictureBox)
                    liczbaPrzetrzymanie2 = listaPCBox2.IndexOf(CType(sender, PictureBox))
                    lista_pierwsza(liczbaPrzetrzymanie) = lista_druga(liczbaPrzetrzymanie2)
                    lista_druga(liczbaPrzetrzymanie2) = 0
                End If
            Next
        End If
    End Sub
    Private Sub _PictureBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If CType(sender, PictureBox).Image IsNot Nothing Then
            ' The source is kept before the drag, since the drop runs inside DoDragDrop; the image
            ' goes under the Bitmap format, which Mono's DataObject does not give a bare Bitmap.
            pic = CType(sender, PictureBox)
            If listaPCBox1.Contains(CType(sender, PictureBox)) Then
                liczbaPrzetrzymanie = listaPCBox1.IndexOf(CType(sender, PictureBox))
            End If
            CType(sender, PictureBox).DoDragDrop(New DataObject(DataFormats.Bitmap, CType(sender, PictureBox).Image), DragDropEffects.Move)

        End If
    End Sub
    Private Sub _PictureBox2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    ''' <summary>
    ''' When the slot already holds a picture, the two swap, so the source box takes the slot's
    ''' picture and count. With 4 in the source and 2 in the slot, the source ends with 2 and the
    ''' slot with 4.
    ''' </summary>
    Private Sub _PictureBox2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If CType(sender, PictureBox).Image IsNot Nothing Then
            pic.Image = CType(sender, PictureBox).Image

            liczbaPrzetrzymanie2 = listaPCBox2.IndexOf(CType(sender, PictureBox))
            Dim tempzlista2 As Integer = lista_druga(liczbaPrzetrzymanie2)
            lista_druga(liczbaPrzetrzymanie2) = lista_pierwsza(liczbaPrzetrzymanie)
            CType(sender, PictureBox).Image = CType(e.Data.GetData(DataFormats.Bitmap), Image)
            lista_pierwsza(liczbaPrzetrzymanie) = tempzlista2
        Else
            ' An empty slot takes the picture outright, which leaves the source box empty with a
            ' count of 0.
            CType(sender, PictureBox).Image = CType(e.Data.GetData(DataFormats.Bitmap), Image)
            pic.Image = Nothing
            liczbaPrzetrzymanie2 = listaPCBox2.IndexOf(CType(sender, PictureBox))
            lista_druga(liczbaPrzetrzymanie2) = lista_pierwsza(liczbaPrzetrzymanie)
            lista_pierwsza(liczbaPrzetrzymanie) = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows every source count, then every slot count, one message box each.
    ''' </summary>
    Public Sub test()
        For i As Integer = 0 To lista_pierwsza.Count - 1
            MsgBox(lista_pierwsza(i).ToString)
        Next
        MsgBox("druga")
        For i As Integer = 0 To lista_druga.Count - 1
            MsgBox(lista_druga(i).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Grades each slot by writing its count on it and coloring it green when its index is a place
    ''' that count can hold in ascending order, and tomato otherwise. Empty slots hold 0, so they
    ''' rank first.
    ''' </summary>
    Public Sub sprawdz(ByRef _panel As Panel)


        For i As Integer = 0 To lista_druga.Count - 1
            Dim stars As New Label()
            With stars
                .Location = New Point(0, 0)

                .AutoSize = True
                .Font = New Font("Arial", 25, FontStyle.Bold)
                .Text = lista_druga(i).ToString
            End With

            listaPCBox2(i).Controls.Add(stars)

            stars.BringToFront()
            ' j counts the slots with a strictly smaller count, which is this count's first
            ' position in ascending order; for counts 2, 5, 3 the 5 gets j = 2, so slot 1 turns
            ' tomato.
            Dim x As Integer = lista_druga(i)
            Dim l As List(Of Integer) = New List(Of Integer)
            Dim j As Integer = 0

            For ii As Integer = 0 To lista_druga.Count - 1
                If x > lista_druga(ii) Then
                    j = j + 1
                End If
            Next
            l.Add(j)
            Dim oo As Boolean = False
            ' Each other equal count moves j one further, so l holds every index a tied value can
            ' take. For counts 1, 3, 3, 3 the value 3 gives l = 1, 2 and 3.
            For ii As Integer = 0 To lista_druga.Count - 1
                If x = lista_druga(ii) And (i = ii) = False Then
                    oo = True
                    j = j + 1
                End If
            Next
            If oo Then
                l.AddRange(Enumerable.Range(l(0) + 1, j - l(0)))
            End If

            ' A match exits at once with green, while every other pass sets tomato, so the slot
            ' stays tomato when no entry of l equals i.
            For ii As Integer = 0 To l.Count - 1
                If i = l(ii) Then
                    listaPCBox2(i).BackColor = Color.LightGreen
                    stars.BackColor = Color.LightGreen
                    Exit For
                Else
                    listaPCBox2(i).BackColor = Color.Tomato
                    stars.BackColor = Color.Tomato
                End If
            Next
        Next


    End Sub

End Class
