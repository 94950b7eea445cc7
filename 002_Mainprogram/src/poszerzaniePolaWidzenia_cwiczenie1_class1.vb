' Builds the rows of a two-column exercise inside a panel. It discards any earlier table, sets the
' panel width from the level, draws random letter strings, digit strings or words for the left and
' right sides, then lays them out with a dot column between them. The number of rows comes from
' the panel height divided by the cell height. The lists are fields that are cleared on each call,
' so each call replaces the previous round.
Imports System.Windows.Forms
Imports System.Drawing

Public Class poszerzaniePolaWidzenia_cwiczenie1_class1
    ''' <summary>
    ''' Word lists and their generators are reached on this instance by name, so members named
    ''' lista_&lt;n&gt;literowa and GenerujLista&lt;n&gt;Literowa must exist for every length that
    ''' mode 2 can ask for.
    ''' </summary>
    Private zasoby As New Zasoby

    ''' <summary>
    ''' Letter or digit strings for the left and right columns in modes 0 and 1.
    ''' </summary>
    Dim listaL As New List(Of String)
    Dim listaR As New List(Of String)

    ''' <summary>
    ''' Words for the left and right columns in mode 2.
    ''' </summary>
    Dim slowoL As New List(Of String)
    Dim slowoR As New List(Of String)

    ''' <summary>
    ''' One Random is kept for the instance, so repeated calls continue a single sequence instead of
    ''' reseeding.
    ''' </summary>
    Dim randomNum As New Random
    Dim czcionkaTekst As New Font("Arial", 14.25, FontStyle.Bold)
    Dim czcionkaKropka As New Font("Arial", 12, FontStyle.Bold)


    ''' <summary>
    ''' _panel must have a parent, because the parent's width caps the panel, and wysKomurki must be
    ''' positive, because the height is divided by it.
    ''' </summary>
    Public Sub generujIloscWierszy(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal rodzaj As Integer, ByVal poziom As Integer)
        ' rodzaj - [0 - litery, 1 - liczby, 2 - słowa]
        ' poziom - ilość znaków


        Dim table As New TableLayoutPanel
        ' Old tables are disposed before Clear, because Clear only removes controls from the
        ' collection.
        For Each stara As TableLayoutPanel In _panel.Controls.OfType(Of TableLayoutPanel)().ToList()
            stara.Dispose()
        Next
        _panel.Controls.Clear()
        Dim panelWys As Integer = _panel.Height
        Dim ile As Integer
        listaR.Clear()
        listaL.Clear()
        slowoL.Clear()
        slowoR.Clear()


        ' Example: a 400-pixel panel with 40-pixel cells gives 10 rows, and any remainder is
        ' dropped.
        ile = Math.Floor(panelWys / wysKomurki)


        With table
            .ColumnCount = 3
            ' One extra row below the fixed rows takes up the remaining height.
            .RowCount = ile + 1
            .BackColor = Color.White
            .Dock = DockStyle.Fill

            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            ' The middle column is a fixed 20 pixels for the dot, and the two text columns share
            ' the rest equally.
            .ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20))
            .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        End With


        ' dopasowanie paenla do szerokosci komórek

        Dim widSzer, poszer, poziomOryginal As Integer
        widSzer = _panel.Parent.Width

        ' poszer is the string length: levels 0-9 give 1 character, 10-19 give 2, and so on, and
        ' poziom then keeps only the units digit. Example: level 23 gives poszer 3 and poziom 3.
        poszer = (Math.Floor(poziom / 10) + 1)
        poziomOryginal = poziom
        poziom = poziom - ((poszer - 1) * 10)

        ' 200 - 5 stałych odległości między słowami - tekst (5 * 40 =200)

        If poszer > 5 Then
            ' Example: level 57 gives poszer 6 and poziom 7, so the width is 200 + 5*10*8 + 57 =
            ' 657 pixels, unless that exceeds the parent width, in which case the width is the
            ' parent width minus 100.
            If 200 + (poszer - 1) * 10 * (poziom + 1) + poziomOryginal > widSzer Then
                _panel.Width = widSzer - 100
            Else
                _panel.Width = 200 + (poszer - 1) * 10 * (poziom + 1) + poziomOryginal
            End If
        Else

            ' Example: level 3 gives poszer 1 and poziom 3, so the width is 200 + 28*4 + 3 = 315
            ' pixels.
            If 200 + (25 + (poziom)) * (poziom + 1) > widSzer Then
                _panel.Width = widSzer - 100

            Else
                _panel.Width = 200 + (25 + poziom) * (poziom + 1) + poziomOryginal
            End If

        End If





        For i As Integer = 0 To ile - 1
            table.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))

        Next
        ' A filler row after the fixed-height rows.
        table.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

        Dim wyraL, wyraR As String

        ' losowanie liter ze zbioro literki dla lewej i prawej strony
        If rodzaj = 0 Then
            For i1 As Integer = 0 To ile - 1
                Dim litera As Integer
                wyraL = ""
                For i2 As Integer = 0 To poszer - 1
                    ' Draws from 1 up to one less than the number of LetterType values, so value 0
                    ' is never picked, and each value is appended through the enum's ToString.
                    litera = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                    wyraL &= (CType(litera, Zasoby.LetterType)).ToString
                Next
                listaL.Add(wyraL)
            Next

            For i1 As Integer = 0 To ile - 1
                Dim litera As Integer
                wyraR = ""
                For i2 As Integer = 0 To poszer - 1
                    litera = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                    wyraR &= CType(litera, Zasoby.LetterType).ToString
                Next
                listaR.Add(wyraR)
            Next

            ' losowanie liczb ze zbioru liczb dla lewej i prawej strony
        ElseIf rodzaj = 1 Then

            For i1 As Integer = 0 To ile - 1
                wyraL = ""
                Dim l1 As Integer

                For i2 As Integer = 0 To poszer - 1
                    ' The upper bound is exclusive, so Next(0, 10) gives the digits 0 to 9.
                    l1 = randomNum.Next(0, 10)
                    wyraL &= Convert.ToString(l1)
                Next

                listaL.Add(wyraL)
            Next

            For i1 As Integer = 0 To ile - 1
                wyraR = ""
                Dim l2 As Integer
                ' losowanie cyfr dla słowa o ilości naraksów 
                For i2 As Integer = 0 To poszer - 1
                    l2 = randomNum.Next(0, 10)
                    wyraR &= Convert.ToString(l2)
                Next
                listaR.Add(wyraR)
            Next
        ElseIf rodzaj = 2 Then
            ' Words for both sides are two letters longer than the strings of the same level, as
            ' in the extended-words exercise, since the shortest word list holds 3-letter words.
            Dim slowa As List(Of String) = CallByName(zasoby, "lista_" & (poszer + 2) & "literowa", CallType.Get)
            ' The list is cleared and then regenerated by the method reached by name; if it ends
            ' up empty, indexing into it throws.
            slowa.Clear()
            CallByName(zasoby, "GenerujLista" & (poszer + 2) & "Literowa", CallType.Method)
            For i1 As Integer = 0 To ile - 1
                ' Left and right draws are independent, so a row can show the same word on both
                ' sides.
                slowoL.Add(slowa(randomNum.Next(0, slowa.Count)))
                slowoR.Add(slowa(randomNum.Next(0, slowa.Count)))
            Next
        End If

        ' Row i holds the left text in column 0, a dot in column 1 and the right text in column 2.
        ' Modes 0 and 1 read listaL and listaR, and any other rodzaj reads the word lists, which
        ' only mode 2 fills.
        For i As Integer = 0 To ile - 1
            Dim l1 As Label = New Label
            Dim l2 As Label = New Label
            Dim l3 As Label = New Label
            With l1
                .Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaL(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaL(i)
                Else
                    .Text = slowoL(i)
                End If
                .Visible = True
                .TextAlign = ContentAlignment.MiddleLeft
                .Font = czcionkaTekst
            End With
            table.Controls.Add(l1, 0, i)

            With l3
                .Visible = True
                .Text = "•"
                .TextAlign = ContentAlignment.MiddleCenter
                .Font = czcionkaKropka
                ' A zero margin lets the dot fill the narrow 20-pixel column.
                .Margin = (New System.Windows.Forms.Padding(0, 0, 0, 0))
                .Dock = DockStyle.Fill
            End With
            table.Controls.Add(l3, 1, i)

            With l2
                .Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaR(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaR(i)
                Else
                    .Text = slowoR(i)
                End If


                .Visible = True
                ' Right alignment places this text at the outer edge, mirroring the left column
                ' around the central dot.
                .TextAlign = ContentAlignment.MiddleRight
                .Font = czcionkaTekst
            End With
            table.Controls.Add(l2, 2, i)

        Next
        ' The table is attached only after all of its rows are filled.
        _panel.Controls.Add(table)

    End Sub

End Class
