''' <summary>
''' Builds a word-reading drill inside a panel. It disposes any table left by an earlier call, fits
''' as many fixed-height rows as the panel allows in groups of four, and fills a three-column
''' TableLayoutPanel with random words of a chosen length on either side of a thin red bar. Zasoby
''' supplies the word lists, which are regenerated on every call, and slowoL and slowoR hold the
''' drawn words for the left and right columns. Within each group of four the first row stays empty
''' and the next three sit farther from the bar, using margins from generatorSerokosci. The same
''' margin rule then sets the width of the second panel passed in.
''' </summary>
Public Class LiniaItrzySlowa_Class

    ''' <summary>
    ''' Source of the word lists; the list for the chosen length is cleared and regenerated before
    ''' any word is drawn from it.
    ''' </summary>
    Private zasoby As New Zasoby
    ''' <summary>
    ''' Words for the left and right columns, indexed by row number; both are cleared and refilled
    ''' on every call, so after generation each holds exactly liczbaWierszy items.
    ''' </summary>
    Private slowoL As New List(Of String)
    Private slowoR As New List(Of String)

    ''' <summary>
    ''' One generator for the life of the object, so successive calls continue one random sequence
    ''' instead of reseeding.
    ''' </summary>
    Private randomNum As New Random

    ''' <summary>
    ''' Rebuilds the drill in _panel from these inputs: rows of height wysKomurki, words of
    ''' SlowaLiterowe letters (3 to 20, any other value uses the 20-letter list), and a spacing
    ''' level taken from szerokosc. It also writes the resulting display width to _tbaLay.
    ''' </summary>
    Sub generujIloscWierszy(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal SlowaLiterowe As Integer, ByVal szerokosc As Integer, ByVal jednostka As Integer, ByRef _tbaLay As Panel)

        Dim Wysokoscpan As Integer
        Dim liczbaWierszy As Integer
        Dim tbl As New TableLayoutPanel
        ' The controls are copied to an array first because disposing a control removes it from
        ' its parent's collection, which would change that collection while it is being walked.
        Dim stare(_panel.Controls.Count - 1) As Control
        _panel.Controls.CopyTo(stare, 0)
        ' The panel is emptied before the new table is added, so it holds only that table after
        ' the call.
        _panel.Controls.Clear()
        ' Only TableLayoutPanels are disposed, together with their children; other controls are
        ' just removed from the panel.
        For Each stary As Control In stare
            If TypeOf stary Is TableLayoutPanel Then
                Dim dzieci(stary.Controls.Count - 1) As Control
                stary.Controls.CopyTo(dzieci, 0)
                For Each dziecko As Control In dzieci
                    Dim czcionka As Font = Nothing
                    ' Each label gets its own Font when it is created below, so the font is read
                    ' before the label is disposed and released right after.
                    If TypeOf dziecko Is Label Then czcionka = dziecko.Font
                    dziecko.Dispose()
                    If czcionka IsNot Nothing Then czcionka.Dispose()
                Next
                stary.Dispose()
            End If
        Next
        Wysokoscpan = _panel.Height
        slowoL.Clear()
        slowoR.Clear()
        ' Rows that fit the panel, rounded down to a multiple of four so every group is complete.
        ' A 400-pixel panel with 30-pixel cells gives 13, then 12. A panel shorter than four cells
        ' gives 0 rows.
        liczbaWierszy = Math.Floor(Wysokoscpan / wysKomurki)
        liczbaWierszy = 4 * Math.Floor(liczbaWierszy / 4)

        ' Two equal halves around a 2-pixel middle column that holds the red bar.
        tbl.ColumnCount = 3
        ' One extra row beyond the word rows takes the leftover height, matching the percent
        ' RowStyle added after the loop.
        tbl.RowCount = liczbaWierszy + 1

        tbl.BackColor = Color.White
        ' Docked to fill, so the table takes the panel's size; the row count comes from the
        ' panel's height at this call, so later resizing adds no rows.
        tbl.Dock = DockStyle.Fill

        tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50)) 'lewa strona
        tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 2)) 'pasek
        tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50)) 'prawa strona

        ' One absolute row of wysKomurki pixels per word row.
        For i As Integer = 0 To liczbaWierszy - 1 Step 1
            tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
        Next
        tbl.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

        ' Each branch regenerates the list for the chosen length and draws liczbaWierszy words per
        ' side with replacement, so a word can repeat. Random.Next's upper bound is exclusive,
        ' giving indices 0 to Count - 1, so the list must not be empty after generation for the
        ' lookup to succeed.
        If SlowaLiterowe = 3 Then
            zasoby.lista_3literowa.Clear()
            zasoby.GenerujLista3Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_3literowa.Count)
                slowoL.Add(zasoby.lista_3literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_3literowa.Count)
                slowoR.Add(zasoby.lista_3literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 4 Then
            zasoby.lista_4literowa.Clear()
            zasoby.GenerujLista4Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_4literowa.Count)
                slowoL.Add(zasoby.lista_4literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_4literowa.Count)
                slowoR.Add(zasoby.lista_4literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 5 Then
            zasoby.lista_5literowa.Clear()
            zasoby.GenerujLista5Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_5literowa.Count)
                slowoL.Add(zasoby.lista_5literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_5literowa.Count)
                slowoR.Add(zasoby.lista_5literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 6 Then
            zasoby.lista_6literowa.Clear()
            zasoby.GenerujLista6Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_6literowa.Count)
                slowoL.Add(zasoby.lista_6literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_6literowa.Count)
                slowoR.Add(zasoby.lista_6literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 7 Then
            zasoby.lista_7literowa.Clear()
            zasoby.GenerujLista7Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_7literowa.Count)
                slowoL.Add(zasoby.lista_7literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_7literowa.Count)
                slowoR.Add(zasoby.lista_7literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 8 Then
            zasoby.lista_8literowa.Clear()
            zasoby.GenerujLista8Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_8literowa.Count)
                slowoL.Add(zasoby.lista_8literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_8literowa.Count)
                slowoR.Add(zasoby.lista_8literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 9 Then
            zasoby.lista_9literowa.Clear()
            zasoby.GenerujLista9Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_9literowa.Count)
                slowoL.Add(zasoby.lista_9literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_9literowa.Count)
                slowoR.Add(zasoby.lista_9literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 10 Then
            zasoby.lista_10literowa.Clear()
            zasoby.GenerujLista10Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_10literowa.Count)
                slowoL.Add(zasoby.lista_10literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_10literowa.Count)
                slowoR.Add(zasoby.lista_10literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 11 Then
            zasoby.lista_11literowa.Clear()
            zasoby.GenerujLista11Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_11literowa.Count)
                slowoL.Add(zasoby.lista_11literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_11literowa.Count)
                slowoR.Add(zasoby.lista_11literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 12 Then
            zasoby.lista_12literowa.Clear()
            zasoby.GenerujLista12Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_12literowa.Count)
                slowoL.Add(zasoby.lista_12literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_12literowa.Count)
                slowoR.Add(zasoby.lista_12literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 13 Then
            zasoby.lista_13literowa.Clear()
            zasoby.GenerujLista13Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_13literowa.Count)
                slowoL.Add(zasoby.lista_13literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_13literowa.Count)
                slowoR.Add(zasoby.lista_13literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 14 Then
            zasoby.lista_14literowa.Clear()
            zasoby.GenerujLista14Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_14literowa.Count)
                slowoL.Add(zasoby.lista_14literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_14literowa.Count)
                slowoR.Add(zasoby.lista_14literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 15 Then
            zasoby.lista_15literowa.Clear()
            zasoby.GenerujLista15Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_15literowa.Count)
                slowoL.Add(zasoby.lista_15literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_15literowa.Count)
                slowoR.Add(zasoby.lista_15literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 16 Then
            zasoby.lista_16literowa.Clear()
            zasoby.GenerujLista16Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_16literowa.Count)
                slowoL.Add(zasoby.lista_16literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_16literowa.Count)
                slowoR.Add(zasoby.lista_16literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 17 Then
            zasoby.lista_17literowa.Clear()
            zasoby.GenerujLista17Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_17literowa.Count)
                slowoL.Add(zasoby.lista_17literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_17literowa.Count)
                slowoR.Add(zasoby.lista_17literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 18 Then
            zasoby.lista_18literowa.Clear()
            zasoby.GenerujLista18Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_18literowa.Count)
                slowoL.Add(zasoby.lista_18literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_18literowa.Count)
                slowoR.Add(zasoby.lista_18literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 19 Then
            zasoby.lista_19literowa.Clear()
            zasoby.GenerujLista19Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_19literowa.Count)
                slowoL.Add(zasoby.lista_19literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_19literowa.Count)
                slowoR.Add(zasoby.lista_19literowa(num).ToString)
            Next

        ElseIf SlowaLiterowe = 20 Then
            zasoby.lista_20literowa.Clear()
            zasoby.GenerujLista20Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoL.Add(zasoby.lista_20literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoR.Add(zasoby.lista_20literowa(num).ToString)
            Next
        Else
            ' Lengths outside 3 to 20 fall back to the 20-letter list, while the width formula
            ' below still uses the value passed in.
            zasoby.lista_20literowa.Clear()
            zasoby.GenerujLista20Literowa()

            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoL.Add(zasoby.lista_20literowa(num).ToString)
            Next
            For i As Integer = 0 To liczbaWierszy - 1 Step 1
                Dim num As Integer
                num = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoR.Add(zasoby.lista_20literowa(num).ToString)
            Next
        End If


        ' Reduces szerokosc to its last digit for non-negative input, the range generatorSerokosci
        ' distinguishes: 27 gives relSzer 3, then 27 - 20 = 7.
        Dim relSzer As Integer = Math.Floor(szerokosc / 10) + 1
        szerokosc = szerokosc - (relSzer - 1) * 10
        Dim przesuniecie As Integer = 0

        For i As Integer = 0 To liczbaWierszy - 1 Step 1
            ' The first row of each group of four is left empty as a spacer and resets the offset,
            ' so the words drawn for rows 0, 4, 8 and so on are not displayed.
            If i = 0 Or i Mod 4 = 0 Then
                przesuniecie = 0
            Else
                Dim _labelL As New Label
                Dim _labelR As New Label
                Dim _pasek As New PictureBox

                With _labelL
                    .Dock = DockStyle.Fill
                    .Text = slowoL(i)
                    .Visible = True
                    .TextAlign = ContentAlignment.TopRight
                    ' A new Font per label; the cleanup loop at the top disposes it on the next
                    ' call.
                    .Font = New Font("Arial", 14.25, FontStyle.Bold)
                    ' The right margin on the right-aligned left word pushes it away from the bar:
                    ' the base from generatorSerokosci plus 10 and 2 × szerokosc for each step of
                    ' przesuniecie. With szerokosc 7, the three rows of a group get 60, 84 and 108
                    ' pixels.
                    .Margin = New Padding(0, 0, generatorSerokosci(szerokosc) + przesuniecie * 10 + przesuniecie * szerokosc * 2, 0)
                End With
                tbl.Controls.Add(_labelL, 0, i)

                ' Both branches end with a red strip that fills the middle column with no margin.
                With _pasek
                    If i = 0 Then
                        .Visible = True
                        .BackColor = Color.White
                        .Dock = DockStyle.Fill
                        .Margin = New Padding(0, 0, 0, 0)
                        _pasek.BackColor = Color.Red
                    Else
                        .Visible = True
                        .BackColor = Color.White
                        .Dock = DockStyle.Fill
                        .Margin = New Padding(0, 0, 0, 0)
                        _pasek.BackColor = Color.Red
                    End If
                End With
                tbl.Controls.Add(_pasek, 1, i)

                With _labelR
                    .Dock = DockStyle.Fill
                    .Text = slowoR(i)
                    .Visible = True
                    .TextAlign = ContentAlignment.TopLeft
                    .Font = New Font("Arial", 14.25, FontStyle.Bold)
                    ' Mirrors the left margin, so both words of a row sit at the same distance
                    ' from the bar.
                    .Margin = New Padding(generatorSerokosci(szerokosc) + przesuniecie * 10 + przesuniecie * szerokosc * 2, 0, 0, 0)
                End With
                tbl.Controls.Add(_labelR, 2, i)

                ' Runs 0, 1, 2 across the three word rows of a group and is 3 after the last one.
                przesuniecie = przesuniecie + 1
            End If
        Next

        _panel.Controls.Add(tbl)
        ' The width comes from the outermost row. After a full final group przesuniecie is 3 (0 if
        ' there were no rows), and 13 pixels per letter are added on each side. Szerokosc 7 with
        ' 5-letter words gives 2 × (60 + 30 + 42) + 130 = 394.
        _tbaLay.Width = 2 * (generatorSerokosci(szerokosc) + przesuniecie * 10 + przesuniecie * szerokosc * 2) + 2 * SlowaLiterowe * 13

    End Sub

    ''' <summary>
    ''' Maps a level to a base margin of 25 + 5 × poziom pixels for 0 to 9; any other value,
    ''' negative included, gives 70. A level of 3 gives 40.
    ''' </summary>
    Private Function generatorSerokosci(ByVal poziom As Integer) As Integer
        Select Case poziom
            Case 0
                Return 25
            Case 1
                Return 30
            Case 2
                Return 35
            Case 3
                Return 40
            Case 4
                Return 45
            Case 5
                Return 50
            Case 6
                Return 55
            Case 7
                Return 60
            Case 8
                Return 65
            Case 9
                Return 70
            Case Else
                Return 70
        End Select
    End Function

End Class
