''' <summary>
''' Runs the board for a picture-memory game: each round adds pictures to a grid, and the player
''' must click the picture that is new. Generuj_Plansze resets the symbol pool in zasoby and places
''' the first lewel+1 pictures in hidden grid cells. Generuj_Plansze2 then rebuilds the grid each
''' round, moves every picture already shown into a random free cell, and adds two fresh candidates.
''' panel_prawda handles clicks. A fresh candidate is told apart from an old picture only by its
''' LightGreen back colour; old pictures are Tomato. When the pool runs low, the end of the game is
''' reported to whichever host form is open.
''' </summary>
Public Class Zapamietywanie_Obiektow_Class

    ''' <summary>
    ''' Holds the symbol pool: listaZnaczkow bitmaps and the parallel listaznaczkowTrueFalse flags,
    ''' where True means the symbol is already taken in this game.
    ''' </summary>
    Dim zasoby As Zasoby = New Zasoby
    Public lista_paneli As List(Of Panel) = New List(Of Panel) ' ;lista paneli. Każdy panel zamiast ograniczeń będzie miał swój indeks, dla ułatwienia odnalezienia panelu przeznaczonego do generacji obiektu.
    ''' <summary>
    ''' Pictures the player has already seen; Generuj_Plansze2 carries each of them into the next
    ''' round's grid.
    ''' </summary>
    Public listaPaneliWylosowanych As List(Of ShapedPanel) = New List(Of ShapedPanel)

    ''' <summary>
    ''' Parallel to lista_paneli by index; True means that grid cell already holds a picture, so
    ''' random placement skips it.
    ''' </summary>
    Dim lista_Boolean As List(Of Boolean) = New List(Of Boolean)
    Dim randomNum As Random = New Random
    ''' <summary>
    ''' Symbols drawn for the first round, used in draw order by the placement loop in
    ''' Generuj_Plansze.
    ''' </summary>
    Dim listaznaczkow As List(Of Bitmap) = New List(Of Bitmap)
    Dim random As Random = New Random

    ''' <summary>
    ''' Cell size and picture size; the 4-pixel difference leaves the 2-pixel margin that Location
    ''' (2,2) gives each picture inside its cell.
    ''' </summary>
    Dim szerokosc_pan As Integer = 74
    Dim szerokosc_obrazka As Integer = 70
    ''' <summary>
    ''' Becomes True once the pool has been extended; running low a second time ends the game
    ''' instead of extending again.
    ''' </summary>
    Public wiecejniedarady As Boolean = False

    ''' <summary>
    ''' These three lists run in parallel for the two candidates of the current round: bitmap, pool
    ''' index and the panel that shows it.
    ''' </summary>
    Dim listaDodatkowych2 As List(Of Bitmap) = New List(Of Bitmap)
    Dim listaIndexow As List(Of Integer) = New List(Of Integer)
    Dim listapanelih2 As List(Of ShapedPanel) = New List(Of ShapedPanel)

    ''' <summary>
    ''' Must run before Generuj_Plansze2, because it clears the pool and the shown-picture list that
    ''' later rounds build on.
    ''' </summary>
    Public Sub Generuj_Plansze(ByRef _panel As Panel, ByVal wysokosc As Integer, ByVal szerokosc As Integer, ByVal lewel As Integer, ByVal proc As Double)

        ' The scaled size is stored as an Integer, so for example proc 0.5 gives 37 and 35 pixels.
        szerokosc_pan = 74 * proc
        szerokosc_obrazka = 70 * proc


        ' Clearing both pool lists before regenerating keeps listaZnaczkow and
        ' listaznaczkowTrueFalse the same length.
        zasoby.listaZnaczkow.Clear()
        zasoby.listaznaczkowTrueFalse.Clear()
        zasoby.generujListeZnaczkow()

        listaznaczkow.Clear()
        listaPaneliWylosowanych.Clear()

        _panel.Controls.Clear()
        lista_Boolean.Clear()
        lista_paneli.Clear()


        'generowanie panelu
        For i As Integer = 0 To wysokosc - 1
            For j As Integer = 0 To szerokosc - 1
                Dim pan As New Panel
                pan.Size = New Size(szerokosc_pan, szerokosc_pan)
                ' Cells are laid out row by row with a 1-pixel gap, so with a 74-pixel cell,
                ' column 2 starts at x = 5 + 75*2 = 155. A cell's list index is row*szerokosc +
                ' column.
                pan.Location = New Point(5 + ((szerokosc_pan + 1) * j), 5 + ((szerokosc_pan + 1) * i))
                pan.BackColor = Color.FromArgb(24, 119, 205)
                pan.Visible = False
                _panel.Controls.Add(pan)
                lista_paneli.Add(pan)
                lista_Boolean.Add(False)
            Next
        Next

        ' Ends the game when the pool is too small. For example, lewel 3 needs a Count of at least
        ' 6, and it then draws 4 symbols.
        If (lewel + 2 > zasoby.listaZnaczkow.Count - 1) Then
            MsgBox("Osiągnięto maksymalny lewel!")

            ' Only the first open form found is notified, checked in this order.
            If Application.OpenForms.OfType(Of Zapamietywanie_Obiektow).Any Then
                Zapamietywanie_Obiektow.PrzydzielPunkty()
            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                losowe_treningi.TreningMentalny_NowyWkolekcji.createEndPanel()
            ElseIf Application.OpenForms.OfType(Of dzien13).Any Then
                dzien13.dzien13_zadanie1.createEndPanel()
            ElseIf Application.OpenForms.OfType(Of dzien24).Any Then
                dzien24.dzien24_zadanie1.createEndPanel()
            End If


        Else
            Dim k As Integer = 0
            ' Draws lewel+1 distinct symbols by retrying random indices until it lands on one
            ' whose flag is False, then marking it taken.
            While (k <= lewel)

                Dim a As Integer
                a = randomNum.Next(0, zasoby.listaZnaczkow.Count)

                If (zasoby.listaznaczkowTrueFalse(a) = False) Then
                    zasoby.listaznaczkowTrueFalse(a) = True
                    listaznaczkow.Add(zasoby.listaZnaczkow(a))
                    k = k + 1
                End If

            End While

            'generowanie losowych panelow prawdziwych
            k = 0
            ' Retries random cells until lewel+1 free ones are filled, so the grid needs at least
            ' lewel+1 cells for this loop to finish.
            While (k <= lewel)

                Dim index As Integer

                index = randomNum.Next(0, lista_Boolean.Count)

                If (lista_Boolean(index) = False) Then
                    Dim pan_prawda As New ShapedPanel
                    pan_prawda.Size = New Size(szerokosc_obrazka, szerokosc_obrazka)
                    pan_prawda.Location = New Point(2, 2)
                    pan_prawda.BackColor = Color.White
                    pan_prawda.BackgroundImage = listaznaczkow(k)
                    pan_prawda.BackgroundImageLayout = ImageLayout.Zoom

                    lista_Boolean(index) = True
                    lista_paneli(index).Visible = True
                    AddHandler pan_prawda.Click, AddressOf panel_prawda

                    lista_paneli(index).Controls.Add(pan_prawda)
                    listaPaneliWylosowanych.Add(pan_prawda)

                    'ustawia cursor myszy jaki będzie przybierał na panel
                    pan_prawda.Cursor = Cursors.Hand
                    ' Pictures stay unclickable in the memorising round; Generuj_Plansze2 enables
                    ' them later.
                    pan_prawda.Enabled = False

                    k = k + 1
                End If

            End While
        End If

    End Sub
    ''' <summary>
    ''' Draws two unused symbols into the candidate lists while at least 10 remain unused. With
    ''' fewer than 10, it either extends the pool once or ends the game, and it draws nothing in
    ''' that call.
    ''' </summary>
    Public Sub Dodaj_nowe()

        listaDodatkowych2.Clear()
        listapanelih2.Clear()
        listaIndexow.Clear()

        Dim i As Integer = 0
        Dim a As Integer

        Dim b As Integer = 0

        ' Counts the symbols whose flag is still False.
        For a = 0 To zasoby.listaznaczkowTrueFalse.Count - 1
            If zasoby.listaznaczkowTrueFalse(a) = False Then
                b = b + 1
            End If
        Next

        If b >= 10 Then

            ' Reaches this branch only with 10 or more free symbols, so the retry loop for two of
            ' them can finish.
            While (i <= 1)
                Dim ad As Integer
                ad = randomNum.Next(0, zasoby.listaZnaczkow.Count)

                If (zasoby.listaznaczkowTrueFalse(ad) = False) Then
                    zasoby.listaznaczkowTrueFalse(ad) = True
                    listaDodatkowych2.Add(zasoby.listaZnaczkow(ad))
                    listaIndexow.Add(ad)
                    i = i + 1
                End If

            End While
        Else

            ' The pool was already extended once, so the game ends here.
            If (wiecejniedarady = True) Then
                MsgBox("Osiągnięto maksymalny lewel!")

                If Application.OpenForms.OfType(Of Zapamietywanie_Obiektow).Any Then
                    Zapamietywanie_Obiektow.PrzydzielPunkty()
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TreningMentalny_NowyWkolekcji.createEndPanel()
                ElseIf Application.OpenForms.OfType(Of dzien13).Any Then
                    dzien13.dzien13_zadanie1.createEndPanel()
                ElseIf Application.OpenForms.OfType(Of dzien24).Any Then
                    dzien24.dzien24_zadanie1.createEndPanel()
                End If

            Else
            ' Appends each extra picture to the pool as a new unused symbol.
            zasoby.GenerujListeObrazkow_listaObrazkowDoZapamietania_doNowegoWkolekcji()

            For j As Integer = 0 To zasoby.listaObrazkowDoZapamietania_nowyWKolekcji.Count - 1
                Dim pan As New Panel
                pan.Size = New Size(szerokosc_pan, szerokosc_pan)
                pan.BackColor = Color.White

                pan.BackgroundImage = zasoby.listaObrazkowDoZapamietania_nowyWKolekcji(j)
                pan.BackgroundImageLayout = ImageLayout.Zoom

                ' Renders the picture at cell size through an offscreen Panel, so the stored
                ' bitmap is already zoomed onto a white background.
                Dim image As Bitmap = New Bitmap(pan.Width, pan.Height)
                pan.DrawToBitmap(image, pan.ClientRectangle)

                zasoby.listaZnaczkow.Add(image)
                zasoby.listaznaczkowTrueFalse.Add(False)
            Next

            wiecejniedarady = True
        End If
        End If


    End Sub
    ''' <summary>
    ''' Click handler for every picture panel. It disables the round, flashes the clicked picture,
    ''' and reports a hit or a miss to the open host form.
    ''' </summary>
    Public Sub panel_prawda(sender As Object, e As EventArgs)

        ' A LightGreen panel is one of this round's two new candidates, so clicking it counts as
        ' correct.
        If (DirectCast(sender, ShapedPanel).BackColor = Color.LightGreen) Then

            For i As Integer = 0 To listaPaneliWylosowanych.Count - 1
                listaPaneliWylosowanych(i).Enabled = False
            Next

            ' Assumes listapanelih2 holds exactly the two candidates that Generuj_Plansze2 placed.
            For i As Integer = 0 To 1
                listapanelih2(i).Enabled = False
            Next

            DirectCast(sender, ShapedPanel).BackColor = Color.LightGreen

            Dim index As Integer
            ' If the sender were not found, index would stay 0 and the first candidate's symbol
            ' would be marked instead.
            If (listapanelih2.Contains(DirectCast(sender, ShapedPanel))) Then
                index = listapanelih2.IndexOf(DirectCast(sender, ShapedPanel))
            End If

            ' Adding the chosen candidate here makes Generuj_Plansze2 carry it into the next round
            ' as an old picture.
            listaPaneliWylosowanych.Add(DirectCast(sender, ShapedPanel))

            ' Marks the chosen symbol as taken for good, undoing the release that Generuj_Plansze2
            ' did at its end. The candidate that was not chosen stays free for later rounds.
            zasoby.listaznaczkowTrueFalse(listaIndexow(index)) = True

            Dim zdjecie As Bitmap = DirectCast(sender, ShapedPanel).BackgroundImage

            ' Blinks the picture off, on, off, on. DoEvents repaints between the 200 ms sleeps, so
            ' the UI thread is blocked for about 600 ms.
            DirectCast(sender, ShapedPanel).BackgroundImage = Nothing
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()

            DirectCast(sender, ShapedPanel).BackgroundImage = zdjecie
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()

            DirectCast(sender, ShapedPanel).BackgroundImage = Nothing
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()

            DirectCast(sender, ShapedPanel).BackgroundImage = zdjecie

            ' Reports the hit only after the blink has finished.
            If (Application.OpenForms.OfType(Of Zapamietywanie_Obiektow).Any) Then
                Zapamietywanie_Obiektow.prawda()
            ElseIf (Application.OpenForms.OfType(Of losowe_treningi).Any) Then
                losowe_treningi.TreningMentalny_NowyWkolekcji.prawda()
            ElseIf (Application.OpenForms.OfType(Of dzien13).Any) Then
                dzien13.dzien13_zadanie1.prawda()
            ElseIf (Application.OpenForms.OfType(Of dzien24).Any) Then
                dzien24.dzien24_zadanie1.prawda()
            End If

        Else

            For i As Integer = 0 To listaPaneliWylosowanych.Count - 1
                listaPaneliWylosowanych(i).Enabled = False
            Next

            For i As Integer = 0 To 1
                listapanelih2(i).Enabled = False
            Next

            ' A panel that is not LightGreen is an old picture, so the click counts as wrong.
            DirectCast(sender, ShapedPanel).BackColor = Color.Tomato 'bledny kolor

            Dim zdjecie As Bitmap = DirectCast(sender, ShapedPanel).BackgroundImage

            DirectCast(sender, ShapedPanel).BackgroundImage = Nothing
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()

            DirectCast(sender, ShapedPanel).BackgroundImage = zdjecie
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()

            DirectCast(sender, ShapedPanel).BackgroundImage = Nothing
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()

            DirectCast(sender, ShapedPanel).BackgroundImage = zdjecie

            If (Application.OpenForms.OfType(Of Zapamietywanie_Obiektow).Any) Then
                Zapamietywanie_Obiektow.falsz()
            ElseIf (Application.OpenForms.OfType(Of losowe_treningi).Any) Then
                losowe_treningi.TreningMentalny_NowyWkolekcji.falsz()
            ElseIf (Application.OpenForms.OfType(Of dzien13).Any) Then
                dzien13.dzien13_zadanie1.falsz()
            ElseIf (Application.OpenForms.OfType(Of dzien24).Any) Then
                dzien24.dzien24_zadanie1.falsz()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Starts a new round. The cell size comes from the last Generuj_Plansze call, and the new grid
    ''' needs at least as many cells as the count of shown pictures plus two.
    ''' </summary>
    Public Sub Generuj_Plansze2(ByRef _panel As Panel, ByVal wysokosc As Integer, ByVal szerokosc As Integer)

        ' Keeps the old cells so they can be disposed after their pictures have moved out.
        Dim stare_panele As List(Of Panel) = New List(Of Panel)(lista_paneli)
        _panel.Controls.Clear()
        lista_Boolean.Clear()
        lista_paneli.Clear()


        'generowanie panelu
        For i As Integer = 0 To wysokosc - 1
            For j As Integer = 0 To szerokosc - 1
                Dim pan As New Panel
                pan.Size = New Size(szerokosc_pan, szerokosc_pan)
                pan.Location = New Point(5 + ((szerokosc_pan + 1) * j), 5 + ((szerokosc_pan + 1) * i))
                pan.BackColor = Color.FromArgb(24, 119, 205)
                pan.Visible = False
                _panel.Controls.Add(pan)
                lista_paneli.Add(pan)
                lista_Boolean.Add(False)
            Next
        Next

        Dim k As Integer = 0
        ' Places each shown picture into a random free cell. Adding it to the new cell's Controls
        ' takes it out of the old cell.
        While (k <= listaPaneliWylosowanych.Count - 1)


            Dim index As Integer

            index = randomNum.Next(0, lista_Boolean.Count)

            If (lista_Boolean(index) = False) Then

                lista_Boolean(index) = True
                lista_paneli(index).Visible = True

                listaPaneliWylosowanych(k).Enabled = True

                ' Tomato marks the picture as old, so panel_prawda scores a click on it as wrong.
                listaPaneliWylosowanych(k).BackColor = Color.Tomato

                lista_paneli(index).Controls.Add(listaPaneliWylosowanych(k))

                k = k + 1
            End If

        End While

        ' The old cells are disposed only after the kept pictures have moved into new cells.
        For Each stary As Panel In stare_panele
            stary.Dispose()
        Next

        Dim a As Integer

        listaDodatkowych2.Clear()
        listapanelih2.Clear()
        listaIndexow.Clear()

        Dim b As Integer = 0

        ' Counts free symbols, as Dodaj_nowe does, before two of them are drawn.
        For a = 0 To zasoby.listaznaczkowTrueFalse.Count - 1
            If zasoby.listaznaczkowTrueFalse(a) = False Then
                b = b + 1
            End If

        Next

        ' With fewer than 10 free symbols, the pool is extended once; the second time, the game
        ' ends.
        If b < 10 Then
            If (wiecejniedarady = True) Then
                MsgBox("Osiągnięto maksymalny lewel!")

                If Application.OpenForms.OfType(Of Zapamietywanie_Obiektow).Any Then
                    Zapamietywanie_Obiektow.PrzydzielPunkty()
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TreningMentalny_NowyWkolekcji.createEndPanel()
                ElseIf Application.OpenForms.OfType(Of dzien13).Any Then
                    dzien13.dzien13_zadanie1.createEndPanel()
                ElseIf Application.OpenForms.OfType(Of dzien24).Any Then
                    dzien24.dzien24_zadanie1.createEndPanel()
                End If

                ' Stops before drawing, because the pool may not have two free symbols left.
                Exit Sub

            Else

            zasoby.GenerujListeObrazkow_listaObrazkowDoZapamietania_doNowegoWkolekcji()

            For i As Integer = 0 To zasoby.listaObrazkowDoZapamietania_nowyWKolekcji.Count - 1
                Dim pan As New Panel
                pan.Size = New Size(szerokosc_pan, szerokosc_pan)
                pan.BackColor = Color.White

                pan.BackgroundImage = zasoby.listaObrazkowDoZapamietania_nowyWKolekcji(i)
                pan.BackgroundImageLayout = ImageLayout.Zoom

                Dim image As Bitmap = New Bitmap(pan.Width, pan.Height)
                pan.DrawToBitmap(image, pan.ClientRectangle)

                zasoby.listaZnaczkow.Add(image)
                zasoby.listaznaczkowTrueFalse.Add(False)
            Next
            wiecejniedarady = True
            End If

        End If

        a = 0
        ' Draws two distinct free symbols and marks them taken, so the second draw cannot repeat
        ' the first.
        While (a <= 1)

            Dim ad As Integer
            ad = randomNum.Next(0, zasoby.listaZnaczkow.Count)


            If (zasoby.listaznaczkowTrueFalse(ad) = False) Then
                zasoby.listaznaczkowTrueFalse(ad) = True


                listaDodatkowych2.Add(zasoby.listaZnaczkow(ad))
                listaIndexow.Add(ad)

                a = a + 1

            End If

        End While


        'generowanie losowych panelow prawdziwych
        k = 0
        ' Places the two candidates in two free cells, in the order they were drawn.
        While (k <= 1)


            Dim index As Integer

            index = randomNum.Next(0, lista_Boolean.Count)


            If (lista_Boolean(index) = False) Then
                Dim pan_prawda2 As New ShapedPanel()


                'ustawia cursor myszy jaki będzie przybierał na panel
                pan_prawda2.Cursor = Cursors.Hand

                pan_prawda2.Size = New Size(szerokosc_obrazka, szerokosc_obrazka)
                pan_prawda2.Location = New Point(2, 2)
                ' LightGreen is the marker panel_prawda uses to recognise a correct answer.
                pan_prawda2.BackColor = Color.LightGreen

                pan_prawda2.BackgroundImage = listaDodatkowych2(k)
                pan_prawda2.BackgroundImageLayout = ImageLayout.Stretch

                lista_paneli(index).Visible = True


                pan_prawda2.Cursor = Cursors.Hand
                pan_prawda2.Enabled = True

                AddHandler pan_prawda2.Click, AddressOf panel_prawda

                lista_paneli(index).Controls.Add(pan_prawda2)
                listapanelih2.Add(pan_prawda2)
                lista_Boolean(index) = True

                k = k + 1
            End If

        End While


        ' Frees both candidate symbols again. A click on one of them marks it taken in
        ' panel_prawda, so only the chosen one leaves the pool.
        For i As Integer = 0 To 1

            zasoby.listaznaczkowTrueFalse(listaIndexow(i)) = False

        Next


    End Sub


End Class
