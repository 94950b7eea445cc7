''' <summary>
''' Builds a grid of random strings on the given panel, replacing whatever the panel held before.
''' Each of WielkoscP rows shows two independently generated strings of the same length, separated
''' by a thin red strip. When rodzaj is 0 the strings are built from Zasoby.LetterType names;
''' otherwise they are built from decimal digits. The row index sets the length, so strings grow by
''' one symbol per row. All randomness comes from the single shared randomNum instance.
''' </summary>
Public Class poszerzaniePolaWidzenia_cwiczenie1_class3
    Private randomNum As System.Random = New System.Random()
    Sub generujIloscWierszy(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal WielkoscP As Integer, ByVal rodzaj As Integer)
        ' Clearing first means repeated calls replace the previous table instead of stacking
        ' tables.
        _panel.Controls.Clear()
        Dim wysPanel As Integer = _panel.Height
        Dim Lp As Integer


        Dim table As New TableLayoutPanel
        Lp = Math.Floor(wysPanel / wysKomurki)

        'dodanie kolumn
        table.ColumnCount = 3
        ' One row beyond WielkoscP absorbs leftover height. For example, WielkoscP = 3 gives rows
        ' 0 to 2 at wysKomurki pixels each, plus a fourth 50% row taking the remainder.
        table.RowCount = WielkoscP + 1
        table.BackColor = Color.White
        table.dock = DockStyle.Fill
        table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        ' The 2-pixel middle column holds the red separator, and the two 50% columns share the
        ' remaining width.
        table.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 2))

        table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        table.Margin = New Padding(0, 0, 0, 0)
        For J = 0 To WielkoscP - 1
            table.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
        Next
        table.RowStyles.Add(New RowStyle(SizeType.Percent, 50))


        'tworzenie kolumn-----
        For i = 0 To WielkoscP - 1

            Dim lbl1, lbl2, lbl3 As Label
            lbl1 = New Label
            lbl2 = New Label
            lbl3 = New Label

            With lbl3
                .Dock = DockStyle.Fill
                .Margin = New Padding(0, 0, 0, 0)

                Dim random_num As Integer
                Dim MyString As String = ""

                If rodzaj = 0 Then
                    ' This runs i+1 times, so row 0 gets one symbol and row 2 gets three.
                    For J = 0 To i
                        ' Next excludes its upper bound, so values run from 1 to the enum's value
                        ' count minus one, and zero is never drawn.
                        random_num = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                        MyString &= CType(random_num, Zasoby.LetterType).ToString()
                        ' Names for values 9 and 10 are followed by a space.
                        If random_num = 10 Or random_num = 9 Then
                            MyString &= " "
                        End If
                    Next
                    .Text = MyString
                Else
                    Dim cyfra As String = ""
                    For J = 0 To i
                        ' Next(0, 10) yields digits 0 to 9.
                        cyfra &= Convert.ToString(randomNum.Next(0, 10))
                    Next

                    .Text &= cyfra
                End If
                .Visible = True
                ' Right-aligning this text and left-aligning the right label pushes both strings
                ' against the middle strip.
                .TextAlign = ContentAlignment.MiddleRight
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            With table
                .Controls.Add(lbl3, 0, i)
            End With

            'srodkowy
            With lbl2
                ' Only the first separator cell is offset by a 5-pixel top margin.
                If i = 0 Then
                    .Visible = True
                    .BackColor = Color.White
                    .Dock = DockStyle.Fill
                    .Margin = New Padding(0, 5, 0, 0)
                    lbl2.BackColor = Color.Red
                Else
                    .Visible = True
                    .BackColor = Color.White
                    .Dock = DockStyle.Fill
                    .Margin = New Padding(0, 0, 0, 0)
                    lbl2.BackColor = Color.Red
                End If
            End With
            With table
                .Controls.Add(lbl2, 1, i)
            End With

            'prawy label
            With lbl1
                .Margin = New Padding(3, 0, 0, 0)
                .Dock = DockStyle.Fill
                Dim random_num As Integer
                Dim MyString As String = ""

                If rodzaj = 0 Then
                    For J = 0 To i
                        ' These values are drawn independently of the left label's, so the two
                        ' sides of a row can differ.
                        random_num = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                        MyString &= CType(random_num, Zasoby.LetterType).ToString()
                        If random_num = 10 Or random_num = 9 Then
                            MyString &= " "
                        End If
                    Next
                    .Text = MyString
                Else
                    Dim cyfra As String = ""
                    For J = 0 To i
                        cyfra &= Convert.ToString(randomNum.Next(0, 10))
                    Next

                    .Text = cyfra
                End If

                .Visible = True
                .TextAlign = ContentAlignment.MiddleLeft
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
                .Size = New Size(20, 20 * i)
            End With
            With table
                .Controls.Add(lbl1, 2, i)
            End With
        Next

        'dodanie tabelki
        With _panel
            ' The table is docked Fill, so it spans the whole panel.
            .Controls.Add(table)
        End With

    End Sub


End Class
