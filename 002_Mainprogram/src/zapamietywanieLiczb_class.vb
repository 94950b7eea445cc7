''' <summary>
''' Fills three panels with centred columns of random strings to memorise. Each call clears the
''' panels and builds one TableLayoutPanel per panel, with a row count derived from the panel
''' height. It then generates one word per row into lista, lista1 and lista2 and places a label for
''' each word in the middle column. Words in the second and third lists are one and two draws longer
''' than the first, so their middle columns are 20 and 40 pixels wider. Words are letters from
''' Zasoby.LetterType, entries from a caller-supplied list, or digits, chosen by rodzaj and
''' superpamiec.
''' </summary>
Public Class zapamietywanieLiczb_class
    Dim zasobyDane As New Zasoby
    ''' <summary>
    ''' The words shown in the first, second and third panel, in row order. They are cleared and
    ''' refilled on every call to generujIloscWierszy.
    ''' </summary>
    Public lista As New List(Of String)
    Public lista1 As New List(Of String)
    Public lista2 As New List(Of String)
    ''' <summary>
    ''' One generator is shared by every character draw and coin flip in the class.
    ''' </summary>
    Dim randomNum As New Random
    ''' <summary>
    ''' Set from superpamiecGloski on each call. Entries 0 to 9 and 10 to 19 are read by a drawn
    ''' digit, so the list needs at least 20 entries when superpamiec is used.
    ''' </summary>
    Dim listaGlosek As New List(Of String)
#Region "Generowanie wierszy"
    ''' <summary>
    ''' wysKomurki is the row height in pixels and iloscLitericyfr the length of the first panel's
    ''' words. rodzaj 0 makes letter or list-entry words, 1 makes digit words, and any other value
    ''' generates no words.
    ''' </summary>
    Public Sub generujIloscWierszy(ByRef _panel As Panel, ByRef _panel1 As Panel, ByRef _panel2 As Panel, ByVal wysKomurki As Integer, ByVal rodzaj As Integer, ByVal iloscLitericyfr As Integer, ByVal superpamiec As Boolean, ByRef superpamiecGloski As List(Of String))
        wyczyscPanel(_panel)
        wyczyscPanel(_panel1)
        wyczyscPanel(_panel2)
        ' The field now refers to the caller's list object itself, not a copy of it.
        listaGlosek = superpamiecGloski
        Dim panelWysokosc As Integer = _panel.Height
        Dim IloscKomurekWPionie As Integer
        Dim tableLayoutPanel As New TableLayoutPanel
        Dim tableLayoutPanel1 As New TableLayoutPanel
        Dim tableLayoutPanel2 As New TableLayoutPanel
        lista.Clear()
        lista1.Clear()
        lista2.Clear()
        ' One row is held back from the count. For a 400 px panel and 30 px cells, 400 / 30 =
        ' 13.33, floor 13, minus 1 gives 12 rows. RowCount is then 13, and the extra row takes the
        ' remaining 40 px. A panel shorter than one cell gives -1, and the row loops below do not
        ' run.
        IloscKomurekWPionie = CInt(Math.Floor(panelWysokosc / wysKomurki) - 1)
        tableLayoutPanel.ColumnCount = 3
        tableLayoutPanel.RowCount = IloscKomurekWPionie + 1
        tableLayoutPanel.BackColor = Color.White
        tableLayoutPanel.Dock = DockStyle.Fill

        tableLayoutPanel1.ColumnCount = 3
        tableLayoutPanel1.RowCount = IloscKomurekWPionie + 1
        tableLayoutPanel1.BackColor = Color.White
        tableLayoutPanel1.Dock = DockStyle.Fill


        tableLayoutPanel2.ColumnCount = 3
        tableLayoutPanel2.RowCount = IloscKomurekWPionie + 1
        tableLayoutPanel2.BackColor = Color.White
        tableLayoutPanel2.Dock = DockStyle.Fill

        ' The Percent columns on both sides split the leftover width equally, which centres the
        ' fixed middle column. It gets 20 px per character, e.g. 80 px for 4 characters.
        tableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        tableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20 * iloscLitericyfr))
        tableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        tableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        ' The middle column is 20 px wider than in the first table, for words one draw longer.
        tableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20 * iloscLitericyfr + 20))
        tableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        tableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        tableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20 * iloscLitericyfr + 40))
        tableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        ' These are fixed-height rows for the words. The Percent row added after them is the last
        ' row and absorbs any remaining height.
        For i As Integer = 0 To IloscKomurekWPionie - 1
            tableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
            tableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
            tableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
        Next

        tableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 50))


#Region "Liczby"
        If rodzaj = 0 Then
            If superpamiec Then
                For j As Integer = 0 To IloscKomurekWPionie - 1
                    Dim word As String = ""
                    Dim gl As Integer
                    ' Each draw picks a digit 0 to 9 and looks up its entry. When entry gl + 10 is
                    ' non-blank, a coin flip chooses between it and entry gl; otherwise entry gl
                    ' is used.
                    For u As Integer = 0 To iloscLitericyfr - 1
                        gl = randomNum.Next(0, 10)
                        If Trim(listaGlosek(gl + 10)) <> "" Then
                            Dim los As Boolean = randomNum.Next(0, 2) > 0 'True - glo true, False - glo False len
                            If los = True Then
                                word = word + listaGlosek(gl + 10)
                            Else
                                word = word + listaGlosek(gl)
                            End If
                        Else
                            word = word + listaGlosek(gl)
                        End If

                    Next
                    lista.Add(word)
                    Dim word1 As String = ""
                    Dim gl1 As Integer
                    ' 0 To iloscLitericyfr runs iloscLitericyfr + 1 times, so these words get one
                    ' more draw. The third loop, 0 To iloscLitericyfr + 1, gets two more.
                    For r As Integer = 0 To iloscLitericyfr
                        gl1 = randomNum.Next(0, 10)
                        If Trim(listaGlosek(gl1 + 10)) <> "" Then
                            Dim los As Boolean = randomNum.Next(0, 2) > 0 'True - glo true, False - glo False len
                            If los = True Then
                                word1 = word1 + listaGlosek(gl1 + 10)
                            Else
                                word1 = word1 + listaGlosek(gl1)
                            End If
                        Else
                            word1 = word1 + listaGlosek(gl1)
                        End If


                    Next
                    lista1.Add(word1)
                    Dim word2 As String = ""
                    Dim gl2 As Integer
                    For y As Integer = 0 To iloscLitericyfr + 1
                        gl2 = randomNum.Next(0, 10)
                        If Trim(listaGlosek(gl2 + 10)) <> "" Then
                            Dim los As Boolean = randomNum.Next(0, 2) > 0 'True - glo true, False - glo False len
                            If los = True Then
                                word2 = word2 + listaGlosek(gl2 + 10)
                            Else
                                word2 = word2 + listaGlosek(gl2)
                            End If
                        Else
                            word2 = word2 + listaGlosek(gl2)
                        End If


                    Next
                    lista2.Add(word2)
                Next

            Else
                For j As Integer = 0 To IloscKomurekWPionie - 1
                    Dim word As String = ""
                    Dim letter As Integer
                    For u As Integer = 0 To iloscLitericyfr - 1
                        ' Next(1, 25) excludes its upper bound, so each value from 1 to 24 is cast
                        ' to Zasoby.LetterType and its text appended.
                        letter = randomNum.Next(1, 25)
                        word = word + CType(letter, Zasoby.LetterType).ToString
                    Next
                    lista.Add(word)
                    Dim word1 As String = ""
                    Dim letter1 As Integer
                    For r As Integer = 0 To iloscLitericyfr
                        letter1 = randomNum.Next(1, 25)
                        word1 = word1 + CType(letter1, Zasoby.LetterType).ToString
                    Next
                    lista1.Add(word1)
                    Dim word2 As String = ""
                    Dim letter2 As Integer
                    For y As Integer = 0 To iloscLitericyfr + 1
                        letter2 = randomNum.Next(1, 25)
                        word2 = word2 + CType(letter2, Zasoby.LetterType).ToString
                    Next
                    lista2.Add(word2)
                Next

            End If
#End Region
        ElseIf rodzaj = 1 Then
            ' Each character is Next(0, 10), a digit 0 to 9, so words can begin with zero. Lengths
            ' are again iloscLitericyfr, plus one and plus two across the three lists.
            For j As Integer = 0 To IloscKomurekWPionie - 1
                Dim word As String = ""
                For u As Integer = 0 To iloscLitericyfr - 1
                    word = word & Convert.ToString(randomNum.Next(0, 10))
                Next
                lista.Add(word)
            Next
            For j1 As Integer = 0 To IloscKomurekWPionie - 1
                Dim word2 As String = ""
                For u As Integer = 0 To iloscLitericyfr
                    word2 = word2 & Convert.ToString(randomNum.Next(0, 10))
                Next
                lista1.Add(word2)
            Next
            For j2 As Integer = 0 To IloscKomurekWPionie - 1
                Dim word3 As String = ""
                For u As Integer = 0 To iloscLitericyfr + 1
                    word3 = word3 & Convert.ToString(randomNum.Next(0, 10))
                Next
                lista2.Add(word3)
            Next
        Else

        End If
        ' One label per row is placed in column 1, the centred middle column, at row j. Its Name
        ' is "M_" plus the word, so two rows with the same word get the same name.
        For j As Integer = 0 To IloscKomurekWPionie - 1
            Dim lab As New Label
            With lab
                If rodzaj = 0 Then
                    .Text = lista.Item(j)
                    .Name = "M_" + lista.Item(j).ToString
                ElseIf rodzaj = 1 Then
                    .Text = lista.Item(j)
                    .Name = "M_" + lista.Item(j).ToString
                Else
                    .Text = lista.Item(j)
                End If
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
                ' Each label gets its own Font object. wyczyscPanel disposes these fonts on the
                ' next call.
                .Font = New Font("Arial", 12, FontStyle.Bold)
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Dock = System.Windows.Forms.DockStyle.Fill
            End With
            tableLayoutPanel.Controls.Add(lab, 1, j)
        Next
        _panel.Controls.Add(tableLayoutPanel)
        ' This repeats the loop above for lista1 with the "M1_" prefix, filling the second table.
        For j As Integer = 0 To IloscKomurekWPionie - 1
            Dim lab As New Label
            With lab

                .Visible = True
                If rodzaj = 0 Then
                    .Text = lista1.Item(j)
                    .Name = "M1_" + lista1.Item(j).ToString
                ElseIf rodzaj = 1 Then
                    .Text = lista1.Item(j)
                    .Name = "M1_" + lista1.Item(j).ToString
                Else
                    .Text = lista.Item(j)
                End If
                .TextAlign = ContentAlignment.MiddleCenter
                .Font = New Font("Arial", 12, FontStyle.Bold)
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Dock = System.Windows.Forms.DockStyle.Fill
            End With
            tableLayoutPanel1.Controls.Add(lab, 1, j)
        Next
        _panel1.Controls.Add(tableLayoutPanel1)
        ' This repeats the loop for lista2 with the "M2_" prefix, filling the third table.
        For j As Integer = 0 To IloscKomurekWPionie - 1
            Dim lab As New Label
            With lab

                .Visible = True
                If rodzaj = 0 Then
                    .Text = lista2.Item(j)
                    .Name = "M2_" + lista2.Item(j).ToString
                ElseIf rodzaj = 1 Then
                    .Text = lista2.Item(j)
                    .Name = "M2_" + lista2.Item(j).ToString
                Else
                    .Text = lista.Item(j)
                End If
                .TextAlign = ContentAlignment.MiddleCenter
                .Font = New Font("Arial", 12, FontStyle.Bold)
                .Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
                .Dock = System.Windows.Forms.DockStyle.Fill
            End With
            tableLayoutPanel2.Controls.Add(lab, 1, j)
        Next
        _panel2.Controls.Add(tableLayoutPanel2)
    End Sub

    ''' <summary>
    ''' Empties a panel by disposing each of its child controls. Iterating from the end keeps the
    ''' indices valid while disposed controls leave the Controls collection.
    ''' </summary>
    Private Sub wyczyscPanel(ByVal _p As Panel)
        For i As Integer = _p.Controls.Count - 1 To 0 Step -1
            Dim c As Control = _p.Controls(i)
            Dim czcionki As New List(Of Font)
            ' The fonts of the control's direct children are collected before Dispose. A font that
            ' is the same object as the control's own font is skipped, so only fonts set on the
            ' children themselves are gathered.
            For Each ch As Control In c.Controls
                If ch.Font IsNot c.Font Then czcionki.Add(ch.Font)
            Next
            c.Dispose()
            ' The gathered fonts are released only after the control that displayed them has been
            ' disposed.
            For Each f As Font In czcionki
                f.Dispose()
            Next
        Next
    End Sub

#End Region
End Class
