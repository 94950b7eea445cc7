''' <summary>
''' Builds a WinForms word-matching board and scores clicks on it. Each tile shows a word on top and
''' a reversed word below. WygenerujPlansze is the entry point: it loads a word pool through
''' wybierzIZaladuj, fills the parallel lists slowo and listaPrawdziwych, picks decoy words with
''' szukajPodobnego and wires both labels of every tile to the hover and click handlers. Label_click
''' scores each click from the tile panel's Name and counts down losowania. When losowania reaches
''' zero it hands control to checker, which calls Reaktywacja for the first matching open form. The
''' score punkty carries over between boards because WygenerujPlansze does not reset it.
''' </summary>
Public Class cwiczenie9_pracaztekstem_Class
    ''' <summary>
    ''' Source of the word lists; wybierzIZaladuj regenerates one of its lists for every board.
    ''' </summary>
    Dim zasoby As New Zasoby
    Dim randomNum As New Random
    ''' <summary>
    ''' Pool of semi-transparent tile colors, rebuilt by generujListekolorow for every board.
    ''' </summary>
    Dim listaKolorow As New List(Of Color)
    Dim publicPanel As Panel
    Dim selected As String
    Dim iloscKolumn, iloscWierszy As Integer
    ''' <summary>
    ''' Running score written to publiclabel; it rises on a correct tile, falls on a wrong one but
    ''' never below zero, and is not reset when a new board is generated.
    ''' </summary>
    Public punkty As Integer
    Dim publiclabel As Label
    Dim reaktywator As Integer
    Dim labelNaPunkty As Label
    ''' <summary>
    ''' Word for each cell in row-by-row order, the same order tiles are built in (h in
    ''' WygenerujPlansze), so index h matches listaPrawdziwych(h).
    ''' </summary>
    Public slowo As New List(Of String)
    ''' <summary>
    ''' Parallel to slowo: True marks a cell whose bottom label is the exact reverse of its top
    ''' word.
    ''' </summary>
    Dim listaPrawdziwych As New List(Of Boolean)
    ''' <summary>
    ''' Word pool for the current board, refilled by wybierzIZaladuj.
    ''' </summary>
    Dim slowa_glowne As New List(Of String)
    ''' <summary>
    ''' Correct tiles not yet clicked; Label_click ignores clicks while it is zero and calls checker
    ''' when it drops to zero.
    ''' </summary>
    Dim losowania As Integer = 0
#Region "Kolory"
    ''' <summary>
    ''' Appends ten distinct colors in random order. Each drawn index is used once, tracked in
    ''' listaPorownywalna, and an index drawn again is simply redrawn. All colors share alpha 100,
    ''' the resting transparency that mouseleaveGlow restores. The method appends rather than
    ''' replaces, so the caller clears listaKolorow first.
    ''' </summary>
    Public Sub generujListekolorow()
        Dim i As Integer = 0
        Dim listaPorownywalna As New List(Of Boolean)
        For t = 0 To 11
            listaPorownywalna.Add(False)
        Next
        Do Until i >= 10
            ' Random.Next excludes its upper bound, so draws fall in 0 to 10; with ten picks out
            ' of those eleven indexes, one color is left out each time.
            Dim losowa = randomNum.Next(0, 11)
            If listaPorownywalna(losowa) = False Then
                listaPorownywalna(losowa) = True
                i += 1
                Select Case losowa
                    Case 0
                        listaKolorow.Add(Color.FromArgb(100, 148, 110, 26))
                    Case 1
                        listaKolorow.Add(Color.FromArgb(100, 164, 164, 4))
                    Case 2
                        listaKolorow.Add(Color.FromArgb(100, 144, 27, 82))
                    Case 3
                        listaKolorow.Add(Color.FromArgb(100, 145, 72, 40))
                    Case 4
                        listaKolorow.Add(Color.FromArgb(100, 11, 118, 234))
                    Case 5
                        listaKolorow.Add(Color.FromArgb(100, 212, 85, 138))
                    Case 6
                        listaKolorow.Add(Color.FromArgb(100, 116, 66, 189))
                    Case 7
                        listaKolorow.Add(Color.FromArgb(100, 255, 146, 1))
                    Case 8
                        listaKolorow.Add(Color.FromArgb(100, 70, 64, 250))
                    Case 9
                        listaKolorow.Add(Color.FromArgb(100, 0, 204, 255))
                    Case 10
                        listaKolorow.Add(Color.FromArgb(100, 108, 151, 202))
                    Case 11
                        listaKolorow.Add(Color.FromArgb(100, 32, 117, 158))
                End Select

            End If
        Loop

    End Sub
#End Region
    ''' <summary>
    ''' Refills slowa_glowne from the zasoby list chosen by wyb, from 5 through 15. Each branch
    ''' clears the source list, calls its generator and then copies it item by item.
    ''' </summary>
    Private Sub wybierzIZaladuj(ByVal wyb As Integer)
        ' Cleared first so words from a previous board do not mix into the new pool.
        slowa_glowne.Clear()
        Select Case wyb
            Case 5
                zasoby.lista_5literowa.Clear()
                zasoby.GenerujLista5Literowa()
                For i = 0 To zasoby.lista_5literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_5literowa(i))
                Next
            Case 6
                zasoby.lista_6literowa.Clear()
                zasoby.GenerujLista6Literowa()
                For i = 0 To zasoby.lista_6literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_6literowa(i))
                Next
            Case 7
                zasoby.lista_7literowa.Clear()

                zasoby.GenerujLista7Literowa()
                For i = 0 To zasoby.lista_7literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_7literowa(i))
                Next
            Case 8
                zasoby.lista_8literowa.Clear()
                zasoby.GenerujLista8Literowa()
                For i = 0 To zasoby.lista_8literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_8literowa(i))
                Next
            Case 9
                zasoby.lista_9literowa.Clear()
                zasoby.GenerujLista9Literowa()
                For i = 0 To zasoby.lista_9literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_9literowa(i))
                Next
            Case 10
                zasoby.lista_10literowa.Clear()
                zasoby.GenerujLista10Literowa()
                For i = 0 To zasoby.lista_10literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_10literowa(i))
                Next
            Case 11
                zasoby.lista_11literowa.Clear()
                zasoby.GenerujLista11Literowa()
                For i = 0 To zasoby.lista_11literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_11literowa(i))
                Next
            Case 12
                zasoby.lista_12literowa.Clear()

                zasoby.GenerujLista12Literowa()
                For i = 0 To zasoby.lista_12literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_12literowa(i))
                Next
            Case 13
                zasoby.lista_13literowa.Clear()
                zasoby.GenerujLista13Literowa()
                For i = 0 To zasoby.lista_13literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_13literowa(i))
                Next
            Case 14
                zasoby.lista_14literowa.Clear()
                zasoby.GenerujLista14Literowa()
                For i = 0 To zasoby.lista_14literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_14literowa(i))
                Next
            Case 15
                zasoby.lista_15literowa.Clear()
                zasoby.GenerujLista15Literowa()
                For i = 0 To zasoby.lista_15literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_15literowa(i))
                Next
            ' Any value outside 5 to 15 uses the same source as case 15.
            Case Else
                zasoby.lista_15literowa.Clear()
                zasoby.GenerujLista15Literowa()
                For i = 0 To zasoby.lista_15literowa.Count - 1
                    slowa_glowne.Add(zasoby.lista_15literowa(i))
                Next

        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds the board inside _Panel. iloscKolumn is the number of tile rows (the y loop) and
    ''' iloscWierszy the number of tiles per row (the x loop). rea picks the word pool. The two
    ''' labels receive the score and the count of correct tiles left, and their references are kept
    ''' in fields for Label_click.
    ''' </summary>
    Public Sub WygenerujPlansze(ByRef _Panel As Panel, ByVal _iloscKolumn As Integer, ByVal _iloscWierszy As Integer, ByRef _labeldopunktow As Label, ByVal rea As Integer, ByRef _labelNaPunkty As Label)
        listaKolorow.Clear()
        generujListekolorow()
        ' Old tiles are disposed, not only removed, so their labels are released before
        ' Controls.Clear empties the collection.
        For Each staryPanel As Control In _Panel.Controls.OfType(Of Control).ToList()
            staryPanel.Dispose()
        Next
        _Panel.Controls.Clear()
        publiclabel = _labeldopunktow
        publicPanel = _Panel
        labelNaPunkty = _labelNaPunkty

        iloscKolumn = _iloscKolumn
        iloscWierszy = _iloscWierszy

        ' Tiles are 75x50 on a 78x53 grid, which leaves 3-pixel gaps, plus a 10-pixel margin
        ' before the first tile and 7 pixels after the last. Example: 4 tiles per row gives 10 +
        ' 312 + 7 = 329 pixels of width.
        _Panel.Width = 10 + 78 * iloscWierszy + 7
        _Panel.Height = 10 + 53 * iloscKolumn + 7
        ' Centers the panel horizontally in its parent and keeps its Y, so the panel must already
        ' have a parent.
        _Panel.Location = New Point(CInt((_Panel.Parent.Width - _Panel.Width) / 2), _Panel.Location.Y)


        slowo.Clear()
        listaPrawdziwych.Clear()

        ' Must run before the draw loop below, which indexes slowa_glowne; the pool must not be
        ' empty there.
        wybierzIZaladuj(rea)


        ' Words are drawn with replacement, so one word can appear in several cells.
        For i = 0 To (iloscWierszy * iloscKolumn) - 1
            Dim tempNum = randomNum.Next(0, slowa_glowne.Count)
            slowo.Add(slowa_glowne(tempNum).ToString)
        Next
        For i = 0 To (iloscWierszy * iloscKolumn) - 1
            listaPrawdziwych.Add(False)
        Next
        ' Marks exactly iloscKolumn distinct cells as correct and redraws when a cell is already
        ' marked. The loop ends only if there are at least iloscKolumn cells, that is at least one
        ' tile per row. Example: 3 rows of 4 tiles give 12 cells, 3 of them correct.
        Dim j = 0
        Do Until j >= iloscKolumn
            Dim tempi = randomNum.Next(0, listaPrawdziwych.Count)
            If listaPrawdziwych(tempi) = False Then
                listaPrawdziwych(tempi) = True
                j += 1
            End If
        Loop

        ' Starts the countdown at the number of cells just marked True.
        losowania = iloscKolumn
        labelNaPunkty.Text = losowania

        ' h walks the cells row by row, matching the order in which slowo and listaPrawdziwych
        ' were filled.
        Dim h As Integer = 0
        For i = 0 To iloscKolumn - 1
            For j = 0 To iloscWierszy - 1
                Dim mojPanel As New Panel With {.Size = New Size(75, 50), .Location = New Point(10 + 78 * j, 10 + 53 * i), .BorderStyle = BorderStyle.FixedSingle}
                Dim mojolabel As New Label
                ' Both labels of a tile get the same color, so the hover handlers can copy the
                ' sender's color onto its sibling.
                Dim kolor = listaKolorow(randomNum.Next(0, listaKolorow.Count))
                If listaPrawdziwych(h) = True Then

                    With mojolabel
                        .AutoSize = False
                        .Size = New Size(75, 25)
                        .BackColor = kolor
                        .Text = slowo(h).ToString
                        .Cursor = Cursors.Hand
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With
                    mojPanel.Controls.Add(mojolabel)
                    ' Reverses the word character by character; for example "kotek" becomes
                    ' "ketok". An exact reversal of the top word is what makes this tile correct.
                    Dim slowoRev = slowo(h).ToCharArray
                    Dim mantrarev As String = ""
                    For x = slowoRev.Count - 1 To 0 Step -1
                        mantrarev += slowoRev(x).ToString
                    Next

                    Dim mojolabel2 As New Label
                    With mojolabel2
                        .AutoSize = False
                        .Size = New Size(75, 25)
                        .BackColor = kolor
                        .Location = New Point(0, 25)
                        .Text = mantrarev
                        .Cursor = Cursors.Hand
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With
                    ' Label_click decides right or wrong from this Name, not from
                    ' listaPrawdziwych.
                    mojPanel.Name = "prawda"
                    mojPanel.Controls.Add(mojolabel2)
                    AddHandler mojolabel.Click, AddressOf Label_click
                    AddHandler mojolabel2.Click, AddressOf Label_click
                    AddHandler mojolabel.MouseEnter, AddressOf mouseEnterGlow
                    AddHandler mojolabel.MouseLeave, AddressOf mouseleaveGlow
                    AddHandler mojolabel2.MouseEnter, AddressOf mouseEnterGlow
                    AddHandler mojolabel2.MouseLeave, AddressOf mouseleaveGlow

                Else
                    ' Decoy tile: the top label is built the same way, but the bottom label
                    ' differs.
                    mojolabel = New Label
                    With mojolabel
                        .AutoSize = False
                        .Size = New Size(75, 25)
                        .BackColor = kolor
                        .Text = slowo(h).ToString
                        .Cursor = Cursors.Hand
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With
                    mojPanel.Controls.Add(mojolabel)

                    ' The bottom label shows another pool word reversed, chosen by szukajPodobnego
                    ' to share leading and trailing letters with the top word; if nothing is
                    ' found, the bottom label stays empty.
                    Dim podobneslowo = szukajPodobnego(h)
                    Dim slowoRev = podobneslowo.ToCharArray
                    Dim mantrarev As String = ""
                    For x = slowoRev.Count - 1 To 0 Step -1
                        mantrarev += slowoRev(x).ToString
                    Next

                    Dim mojolabel2 As New Label
                    With mojolabel2
                        .AutoSize = False
                        .Size = New Size(75, 25)
                        .BackColor = kolor
                        .Location = New Point(0, 25)
                        .Text = mantrarev
                        .Cursor = Cursors.Hand
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With
                    ' Any Name other than "prawda" is scored as wrong by Label_click.
                    mojPanel.Name = "falsz"
                    mojPanel.Controls.Add(mojolabel2)
                    AddHandler mojolabel.Click, AddressOf Label_click
                    AddHandler mojolabel2.Click, AddressOf Label_click
                    AddHandler mojolabel.MouseEnter, AddressOf mouseEnterGlow
                    AddHandler mojolabel.MouseLeave, AddressOf mouseleaveGlow
                    AddHandler mojolabel2.MouseEnter, AddressOf mouseEnterGlow
                    AddHandler mojolabel2.MouseLeave, AddressOf mouseleaveGlow

                End If
                _Panel.Controls.Add(mojPanel)
                h += 1
            Next
        Next
    End Sub
    ''' <summary>
    ''' Finds another pool word resembling slowo(poz) by loosening the match in tiers. The tiers
    ''' check the first 5 letters plus the last 4, then 4 and 4, 3 and 3, 2 and 2, 1 and 1, and
    ''' finally only the first letter. A tier runs only when earlier tiers found nothing. Within a
    ''' tier the loop does not stop early, so the last matching word in pool order wins. The word
    ''' itself is excluded case-insensitively, and the result is lowercased. An empty string is
    ''' returned when nothing matches. Substring(0, 5) requires the word to have at least five
    ''' characters.
    ''' </summary>
    Private Function szukajPodobnego(ByVal poz As Integer) As String
        Dim zwracane As String = ""
        If zwracane = "" Then
            For i = 0 To slowa_glowne.Count - 1
                ' And, unlike AndAlso, evaluates both tests; both are ordinal and ignore case.
                If slowa_glowne(i).StartsWith(slowo(poz).ToString.Substring(0, 5), StringComparison.OrdinalIgnoreCase) And slowa_glowne(i).EndsWith(slowo(poz).ToString.Substring(slowo(poz).Length - 4), StringComparison.OrdinalIgnoreCase) Then
                    If Not slowa_glowne(i).ToString.ToUpper = slowo(poz).ToString.ToUpper Then
                        zwracane = slowa_glowne(i).ToString.ToLower
                    End If
                End If
            Next
        End If
        If zwracane = "" Then
            For i = 0 To slowa_glowne.Count - 1
                If slowa_glowne(i).StartsWith(slowo(poz).ToString.Substring(0, 4), StringComparison.OrdinalIgnoreCase) And slowa_glowne(i).EndsWith(slowo(poz).ToString.Substring(slowo(poz).Length - 4), StringComparison.OrdinalIgnoreCase) Then
                    If Not slowa_glowne(i).ToString.ToUpper = slowo(poz).ToString.ToUpper Then
                        zwracane = slowa_glowne(i).ToString.ToLower
                    End If
                End If
            Next
        End If
        If zwracane = "" Then
            For i = 0 To slowa_glowne.Count - 1
                If slowa_glowne(i).StartsWith(slowo(poz).ToString.Substring(0, 3), StringComparison.OrdinalIgnoreCase) And slowa_glowne(i).EndsWith(slowo(poz).ToString.Substring(slowo(poz).Length - 3), StringComparison.OrdinalIgnoreCase) Then
                    If Not slowa_glowne(i).ToString.ToUpper = slowo(poz).ToString.ToUpper Then
                        zwracane = slowa_glowne(i).ToString.ToLower
                    End If
                End If
            Next
        End If
        If zwracane = "" Then
            For i = 0 To slowa_glowne.Count - 1
                If slowa_glowne(i).StartsWith(slowo(poz).ToString.Substring(0, 2), StringComparison.OrdinalIgnoreCase) And slowa_glowne(i).EndsWith(slowo(poz).ToString.Substring(slowo(poz).Length - 2), StringComparison.OrdinalIgnoreCase) Then
                    If Not slowa_glowne(i).ToString.ToUpper = slowo(poz).ToString.ToUpper Then
                        zwracane = slowa_glowne(i).ToString.ToLower
                    End If
                End If
            Next
        End If
        If zwracane = "" Then
            For i = 0 To slowa_glowne.Count - 1
                If slowa_glowne(i).StartsWith(slowo(poz).ToString.Substring(0, 1), StringComparison.OrdinalIgnoreCase) And slowa_glowne(i).EndsWith(slowo(poz).ToString.Substring(slowo(poz).Length - 1), StringComparison.OrdinalIgnoreCase) Then
                    If Not slowa_glowne(i).ToString.ToUpper = slowo(poz).ToString.ToUpper Then
                        zwracane = slowa_glowne(i).ToString.ToLower
                    End If
                End If
            Next
        End If
        ' Last resort: only the first letter has to match.
        If zwracane = "" Then
            For i = 0 To slowa_glowne.Count - 1
                If slowa_glowne(i).StartsWith(slowo(poz).ToString.Substring(0, 1), StringComparison.OrdinalIgnoreCase) Then
                    If Not slowa_glowne(i).ToString.ToUpper = slowo(poz).ToString.ToUpper Then
                        zwracane = slowa_glowne(i).ToString.ToLower
                    End If
                End If
            Next
        End If
        Return zwracane
    End Function

    ''' <summary>
    ''' Raises the alpha of every label in the hovered tile to 150 while keeping the sender's RGB,
    ''' so both halves light up together. Every child of the tile must be a Label for the For Each
    ''' cast to succeed.
    ''' </summary>
    Public Sub mouseEnterGlow(ByVal sender As Object, ByVal e As EventArgs)
        For Each a As Label In CType(sender, Label).Parent.Controls
            a.BackColor = Color.FromArgb(150, CType(sender, Label).BackColor)
        Next
    End Sub

    ''' <summary>
    ''' Restores the resting alpha of 100 that generujListekolorow gives every color.
    ''' </summary>
    Public Sub mouseleaveGlow(ByVal sender As Object, ByVal e As EventArgs)
        For Each a As Label In CType(sender, Label).Parent.Controls
            a.BackColor = Color.FromArgb(100, CType(sender, Label).BackColor)
        Next
    End Sub
    ''' <summary>
    ''' Scores a click on either label of a tile. A tile named "prawda" turns white, adds a point
    ''' and lowers losowania. Any other tile turns tomato and loses a point, floored at zero. Either
    ''' way the tile panel is disabled so it stops taking clicks.
    ''' </summary>
    Public Sub Label_click(ByVal sender As Object, ByVal e As EventArgs)
        ' Once every correct tile has been found, further clicks change nothing.
        If losowania = 0 Then Exit Sub
        If CType(sender, Label).Parent.Name.ToString = "prawda" Then
            For Each a As Label In CType(sender, Label).Parent.Controls
                a.BackColor = Color.White
            Next
            losowania -= 1

            labelNaPunkty.Text = losowania
            punkty += 1
            CType(sender, Label).Parent.Enabled = False
            publiclabel.Text = punkty
        Else
            For Each a As Label In CType(sender, Label).Parent.Controls
                a.BackColor = Color.Tomato
            Next
            CType(sender, Label).Parent.Enabled = False
            If punkty > 0 Then
                punkty -= 1
                publiclabel.Text = punkty
            Else
                punkty = 0
                publiclabel.Text = punkty
            End If
        End If

        ' After the last correct tile, pending paint messages are processed and the UI thread
        ' sleeps half a second so the final color stays visible. Only then does checker run.
        If losowania = 0 Then
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            Application.DoEvents()
            checker()
        End If
    End Sub
    ''' <summary>
    ''' Calls Reaktywacja for the first form type, in this fixed order, that has an open instance in
    ''' Application.OpenForms. If several are open, only the first match is called; if none is open,
    ''' nothing happens.
    ''' </summary>
    Private Sub checker()
        If Application.OpenForms().OfType(Of cwiczenie9_pracaztekstem).Any Then
            cwiczenie9_pracaztekstem.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of dzien4).Any Then
            dzien4.dzien4_zadanie7.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of dzien12).Any Then
            dzien12.dzien12_zadanie2.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of dzien17).Any Then
            dzien17.dzien17_zadanie2.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of dzien21).Any Then
            dzien21.dzien21_zadanie2.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie2.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie2.Reaktywacja()
        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
            losowe_treningi.PracaZTekstem_dopasowywanieslow.Reaktywacja()
        End If

    End Sub

End Class
