' Builds a word-reading board inside a given panel by drawing random words of a chosen letter
' count from the Zasoby lists into a left and a right column, with a red bullet between them. Each
' call first tears down the previous board, including the fonts its labels own, then rebuilds it
' from scratch. The number of rows comes from the panel height. Each row pushes its words further
' from the centre by a fixed step, and that step is shrunk when the board would be wider than the
' panel's parent. The drawn words stay in slowoL and slowoR until the next call replaces them.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class Rozszerzone_slowa_class
#Region "Deklaracje"
    ''' <summary>
    ''' Source of the word lists by length; each call clears and regenerates only the list it needs,
    ''' so earlier contents of that list are not kept.
    ''' </summary>
    Dim zasoby As New Zasoby
    ''' <summary>
    ''' Left-column words, cleared and refilled on every generujIloscWierszy call with one word per
    ''' computed row, although the last entry is never shown on a label.
    ''' </summary>
    Public slowoL As New List(Of String) 'stworz liste aby zapsiac slowa do oczytywania
    ''' <summary>
    ''' Right-column words, filled the same way as slowoL but drawn independently, so both sides can
    ''' differ or repeat.
    ''' </summary>
    Public slowoR As New List(Of String) 'stworz liste aby zapsiac slowa do oczytywania
    ''' <summary>
    ''' One generator kept for the object's lifetime, so every call continues the same random
    ''' sequence.
    ''' </summary>
    Private randomNum As New Random 'zmienna losujaca
#End Region

#Region "Moduły podstawowe"
    ''' <summary>
    ''' wysKomurki is the row height in pixels, SlowaLiterowe selects the word list by letter count,
    ''' and szerokosc is the extra horizontal gap added per row. _panel must already have a Parent,
    ''' because the board width is fitted to it.
    ''' </summary>
    Public Sub generujIloscWierszy(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal SlowaLiterowe As Integer, ByVal szerokosc As Integer)
        ' Walks backwards because disposing a child control removes it from _panel.Controls, which
        ' would shift the indices under a forward loop.
        For n As Integer = _panel.Controls.Count - 1 To 0 Step -1
            Dim stary As Control = _panel.Controls(n)
            ' The label fonts are gathered before the table is disposed because this method
            ' created them, one per label, and releases them here after the table is gone.
            Dim czcionki As New List(Of Font)
            If TypeOf stary Is TableLayoutPanel Then
                For Each etykieta As Control In stary.Controls
                    If TypeOf etykieta Is Label Then czcionki.Add(etykieta.Font)
                Next
                stary.Dispose()
            End If
            For Each f As Font In czcionki
                f.Dispose()
            Next
        Next
        ' Also removes any remaining children that were not tables.
        _panel.Controls.Clear()
        Dim wysPanela As Integer = _panel.Height
        Dim iloscWierszy As Integer             'obliczanie ilosci wierszy
        Dim myPanel As New TableLayoutPanel
        slowoL.Clear()
        slowoR.Clear()

        ' Example: a 400 px panel with 40 px cells gives Floor(10) - 1 = 9 rows. The Double from
        ' Math.Floor is converted to Integer. If the panel is shorter than two cells, the count is
        ' 0 or less and the word loops run zero times.
        iloscWierszy = Math.Floor(wysPanela / wysKomurki) - 1

        ' Left words, a fixed 20 px bullet column, then right words; the two equal percent shares
        ' keep the bullet centred.
        myPanel.ColumnCount = 3
        myPanel.RowCount = iloscWierszy + 1
        myPanel.BackColor = Color.White
        myPanel.Dock = DockStyle.Fill

        myPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0F))
        myPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20.0F))
        myPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0F))

        For i As Integer = 0 To iloscWierszy - 1
            myPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
        Next
        ' The extra percent row soaks up whatever height the fixed rows leave unused.
        myPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0F))

        ' Every branch follows one pattern: regenerate the list for that letter count, then draw
        ' iloscWierszy words for each side with replacement, so duplicates can appear within a
        ' side and across sides. The regenerated list must hold at least one word, since drawing
        ' from an empty list indexes position 0 and throws.
        If SlowaLiterowe = 3 Then
            zasoby.lista_3literowa.Clear()
            zasoby.GenerujLista3Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_3literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_3literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_3literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_3literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 4 Then
            zasoby.lista_4literowa.Clear()
            zasoby.GenerujLista4Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_4literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_4literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_4literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_4literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 5 Then
            zasoby.lista_5literowa.Clear()
            zasoby.GenerujLista5Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_5literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_5literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_5literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_5literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 6 Then
            zasoby.lista_6literowa.Clear()
            zasoby.GenerujLista6Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_6literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_6literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_6literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_6literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 7 Then
            zasoby.lista_7literowa.Clear()
            zasoby.GenerujLista7Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_7literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_7literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_7literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_7literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 8 Then
            zasoby.lista_8literowa.Clear()
            zasoby.GenerujLista8Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_8literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_8literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_8literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_8literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 9 Then
            zasoby.lista_9literowa.Clear()
            zasoby.GenerujLista9Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_9literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_9literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_9literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_9literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 10 Then
            zasoby.lista_10literowa.Clear()
            zasoby.GenerujLista10Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_10literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_10literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_10literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_10literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 11 Then
            zasoby.lista_11literowa.Clear()
            zasoby.GenerujLista11Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_11literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_11literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_11literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_11literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 12 Then
            zasoby.lista_12literowa.Clear()
            zasoby.GenerujLista12Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_12literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_12literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_12literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_12literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 13 Then
            zasoby.lista_13literowa.Clear()
            zasoby.GenerujLista13Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_13literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_13literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_13literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_13literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 14 Then
            zasoby.lista_14literowa.Clear()
            zasoby.GenerujLista14Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_14literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_14literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_14literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_14literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 15 Then
            zasoby.lista_15literowa.Clear()
            zasoby.GenerujLista15Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_15literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_15literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_15literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_15literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 16 Then
            zasoby.lista_16literowa.Clear()
            zasoby.GenerujLista16Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_16literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_16literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_16literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_16literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 17 Then
            zasoby.lista_17literowa.Clear()
            zasoby.GenerujLista17Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_17literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_17literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_17literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_17literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 18 Then
            zasoby.lista_18literowa.Clear()
            zasoby.GenerujLista18Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_18literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_18literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_18literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_18literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        ElseIf SlowaLiterowe = 19 Then
            zasoby.lista_19literowa.Clear()
            zasoby.GenerujLista19Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_19literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_19literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_19literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_19literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next

        ElseIf SlowaLiterowe = 20 Then
            zasoby.lista_20literowa.Clear()
            zasoby.GenerujLista20Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_20literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_20literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        Else
            zasoby.lista_20literowa.Clear()
            zasoby.GenerujLista20Literowa()
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count) ' losuj slowo
                slowoL.Add(zasoby.lista_20literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
            For i As Integer = 0 To iloscWierszy - 1
                Dim RandomInt As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count) ' losuj slowo
                slowoR.Add(zasoby.lista_20literowa(RandomInt).ToString) 'dodaj slowo do listy
            Next
        End If

        ' The width of one bold Arial 12 "a" serves as the per-letter estimate. The font is
        ' disposed right away because only the measured size is used.
        Dim test As String = "a"
        Dim czcionka As New Font("Arial", 12, FontStyle.Bold)
        Dim rozmiar As Size = TextRenderer.MeasureText(test, czcionka)
        czcionka.Dispose()

        ' The widest row is index iloscWierszy - 2, the last one given labels, so its indent is
        ' (iloscWierszy - 2) * szerokosc on each side. Example: 9 rows, szerokosc 10, 5 letters
        ' and a 10 px letter give 2 * (7 * 10 + 50) + 40 = 280, which overflows a 250 px parent.
        If (2 * ((iloscWierszy - 2) * szerokosc + SlowaLiterowe * (rozmiar.Width))) + 40 > _panel.Parent.Width Then
            ' The Double result is rounded into the Integer szerokosc. With the numbers above,
            ' (250 - 70 - 50) / 2 / 9 = 7.2 becomes 7 px per row, and the panel then takes the
            ' full parent width.
            szerokosc = ((_panel.Parent.Width - 70) - (SlowaLiterowe * (rozmiar.Width))) / 2 / iloscWierszy
            _panel.Width = _panel.Parent.Width
        Else
            ' When the board fits, the panel is sized to it. With the same numbers, 2 * (70 + 50)
            ' + 20 = 260 px.
            _panel.Width = (2 * ((iloscWierszy - 2) * szerokosc + SlowaLiterowe * (rozmiar.Width))) + 20
        End If

        ' Only rows 0 to iloscWierszy - 2 get labels. This leaves the last fixed row and the
        ' percent row empty, and the final word of each list unused.
        For i As Integer = 0 To iloscWierszy - 2
            Dim myLabelL As New Label
            Dim myLabelR As New Label
            Dim myLabelC As New Label
            With myLabelL
                .Text = slowoL(i)
                ' The right margin grows by szerokosc on each row, pushing the right-aligned word
                ' away from the bullet. Row 3 with szerokosc 7 leaves a 21 px gap.
                .Margin = New Padding(3, 3, szerokosc * i, 3)
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.MiddleRight
                ' Each label gets its own Font. The teardown loop at the start of the next call
                ' disposes these fonts.
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            myPanel.Controls.Add(myLabelL, 0, i)

            With myLabelC
                .Visible = True
                .Text = "•"
                .TextAlign = ContentAlignment.MiddleCenter
                .Font = New Font("Arial", 12, FontStyle.Bold)
                .Margin = New Padding(0, 0, 0, 0)
                ' The same dark red bullet marks the centre of every row, set apart from the black
                ' words.
                .ForeColor = Color.FromArgb(192, 0, 0)
                .Dock = DockStyle.Fill
            End With
            myPanel.Controls.Add(myLabelC, 1, i)

            With myLabelR
                .Text = slowoR(i)
                ' Mirrors the left label: the left margin grows per row, so both words move
                ' outward together and the rows widen going down.
                .Margin = New Padding(szerokosc * i, 3, 3, 3)
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.MiddleLeft
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            myPanel.Controls.Add(myLabelR, 2, i)
        Next
        ' The table is attached only after all its labels exist, so it is added to the panel fully
        ' built.
        _panel.Controls.Add(myPanel)
    End Sub
#End Region
End Class
