' Generates pairs of short random rows of letters or digits whose length grows with the level,
' then scores a typed answer against one pair or two consecutive pairs. generujIloscWierszy fills
' listaL and listaR in parallel, so index i of both lists forms one pair. It must run before
' checker or checker2, which read those same indexes. The checkers accept the expected characters
' in any order and let a Polish letter with a diacritic be typed as its base letter. They colour
' the textbox and, on success, add poziom / 10 to the running punkty total.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Drawing.Drawing2D

'Tasowanko wierszy

Public Class PPW_cwiczenie1_nw

    '########################################################################################################################################################################################################################################################################
    '**********|DEKLARACJE|****************************************************************************************************************

    Dim zasoby As New Zasoby
    ''' <summary>
    ''' Parallel row lists: listaL(i) and listaR(i) are the left and right halves of pair i, and the
    ''' checkers join them as listaL(i) &amp; listaR(i).
    ''' </summary>
    Public listaL, listaR As New List(Of String)
    ''' <summary>
    ''' One shared generator, so successive calls keep drawing from the same random sequence instead
    ''' of reseeding each time.
    ''' </summary>
    Dim randomNum As New Random
    ''' <summary>
    ''' Running score across all checks; nothing in this class resets it, so it keeps growing until
    ''' the caller changes it.
    ''' </summary>
    Public punkty As Double = 0
    Public udana As Boolean = False

    '********************************************************************************************************************************************
    '#####################################################################################################################################################################################################################################

    Public Sub generujIloscWierszy(ByVal rodzaj As Integer, ByVal poziom As Integer, ByVal _ilosc As Integer)

        ' Both lists are cleared first, so the previous exercise's pairs never mix with the new
        ' ones and indexes restart at 0.
        listaR.Clear()
        listaL.Clear()

        ' Row length grows by one per ten levels: poziom 0-9 gives trudnosc 1, 10-19 gives 2, and
        ' 23 gives floor(2.3) + 1 = 3.
        Dim trudnosc As Integer = CInt(Math.Floor((poziom / 10)) + 1)
        Dim ilosc As Integer = _ilosc
        Dim _poziom As Integer = poziom

        'Odpowiednik modulo 10
        poziom = poziom - ((trudnosc - 1) * 10)

        ' By now poziom holds only the units digit of the level (23 becomes 3). That digit decides
        ' below whether one row of the pair is one character shorter.
        If rodzaj = 0 Then 'litery

            For i As Integer = 0 To ilosc - 1

                ' Coin flip choosing which side of the pair may be shortened: True shortens the
                ' left row, False the right row, so at most one row per pair is shorter.
                Dim alternator As Boolean = randomNum.Next(0, 2) > 0
                Dim wiersz As String = "", typliter As Integer

                If alternator = True Then

                    ' With trudnosc 1, dropping a character would leave an empty row, so
                    ' shortening only happens from trudnosc 2 upward.
                    If trudnosc > 1 Then 'nie koncz losowania liter jesli poziom 1 
                        ' Example: level 13 gives trudnosc 2 and remainder 3, so this row gets 1
                        ' letter and the other 2. At level 17 the remainder is 7, so both rows get
                        ' 2 letters.
                        If poziom < 5 Then 'krok funkcyjny, 50% mniej liter w pierwszym wierszu

                            For j As Integer = 0 To trudnosc - 2
                                ' Random.Next excludes its upper bound, so this draws from 1 up to
                                ' one less than the member count of Zasoby.LetterType. The cast
                                ' value's ToString text is appended to the row.
                                typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                                wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                            Next

                        Else

                            For j As Integer = 0 To trudnosc - 1
                                typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                                wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                            Next

                        End If
                    Else

                        For j As Integer = 0 To trudnosc - 1
                            typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                            wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                        Next

                    End If

                Else

                    For j As Integer = 0 To trudnosc - 1
                        typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                        wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                    Next

                End If

                ' The left row is stored before the right one is built; wiersz is then emptied so
                ' the right row starts from nothing.
                listaL.Add(wiersz)
                wiersz = ""

                ' Mirror of the left-row logic with the condition inverted. A pair whose left row
                ' was shortened always gets a full right row, and the reverse.
                If alternator = False Then

                    If trudnosc > 1 Then 'nie koncz losowania liter jesli poziom 1 
                        If poziom < 5 Then 'krok funkcyjny, 50% mniej liter w pierwszym wierszu

                            For j As Integer = 0 To trudnosc - 2
                                typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                                wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                            Next

                        Else

                            For j As Integer = 0 To trudnosc - 1
                                typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                                wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                            Next

                        End If
                    Else

                        For j As Integer = 0 To trudnosc - 1
                            typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                            wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                        Next

                    End If

                Else

                    For j As Integer = 0 To trudnosc - 1
                        typliter = randomNum.Next(1, System.Enum.GetValues(GetType(Zasoby.LetterType)).Length)
                        wiersz = wiersz + CType(typliter, Zasoby.LetterType).ToString
                    Next

                End If

                ' Adding to both lists in each pass of the loop keeps their counts equal, which
                ' the checkers rely on when indexing both with licznik.
                listaR.Add(wiersz)

            Next

        ElseIf rodzaj = 1 Then 'liczby
            ' Digit mode follows the same length and shortening rules, but each character is a
            ' digit drawn with Next(0, 10). Any rodzaj other than 0 or 1 leaves both lists empty.
            For i As Integer = 0 To ilosc - 1

                ' Same coin flip as in letter mode, deciding which row of the digit pair may be
                ' one character shorter.
                Dim alternator As Boolean = randomNum.Next(0, 2) > 0
                Dim wiersz As String = ""

                If alternator = True Then

                    If trudnosc > 1 Then 'nie koncz losowania liter jesli poziom 1 
                        If poziom < 5 Then 'krok funkcyjny, 50% mniej liter w pierwszym wierszu

                            For j As Integer = 0 To trudnosc - 2
                                wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                            Next

                        Else

                            For j As Integer = 0 To trudnosc - 1
                                wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                            Next

                        End If
                    Else

                        For j As Integer = 0 To trudnosc - 1
                            wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                        Next

                    End If

                Else

                    For j As Integer = 0 To trudnosc - 1
                        wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                    Next

                End If

                listaL.Add(wiersz)
                wiersz = ""

                If alternator = False Then

                    If trudnosc > 1 Then 'nie koncz losowania liter jesli poziom 1 
                        If poziom < 5 Then 'krok funkcyjny, 50% mniej liter w pierwszym wierszu

                            For j As Integer = 0 To trudnosc - 2
                                wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                            Next

                        Else

                            For j As Integer = 0 To trudnosc - 1
                                wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                            Next

                        End If
                    Else

                        For j As Integer = 0 To trudnosc - 1
                            wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                        Next

                    End If

                Else

                    For j As Integer = 0 To trudnosc - 1
                        wiersz = wiersz + Convert.ToString(randomNum.Next(0, 10))
                    Next

                End If

                listaR.Add(wiersz)

            Next
        End If

    End Sub

    '********************************************************************************************************************************************
    '#####################################################################################################################################################################################################################################

    Public Sub checker(ByRef txtb As TextBox, ByVal poziom As Integer, ByVal licznik As Integer)

        Dim isOK As Integer = 0
        Dim tekstIn As String = txtb.Text
        Dim listaOK As New List(Of String)
        ' The expected text is the whole pair joined together. licznik must be a valid index in
        ' both lists, or the list indexer throws.
        Dim tekstOK As String = (listaL(licznik) & listaR(licznik)).ToString
        Dim listaCharIn As New List(Of Char), listaCharOK As New List(Of Char)

        ' Both texts are split into character lists so matched characters can be removed or
        ' blanked one at a time. This makes the comparison order-insensitive and counts repeats
        ' separately.
        For i As Integer = 0 To tekstIn.Length - 1
            listaCharIn.Add(tekstIn.Chars(i))
        Next

        For i As Integer = 0 To tekstOK.Length - 1
            listaCharOK.Add(tekstOK.Chars(i))
        Next

        'porownywanie znakow

        For i As Integer = 0 To listaCharOK.Count - 1 'Patrzymy jeszcze litery

            ' When the input runs out, the loop stops early and the unmatched expected characters
            ' stay uncounted. Empty input therefore leaves isOK at 0.
            If listaCharIn.Count > 0 Then

                For j As Integer = 0 To listaCharIn.Count - 1

                    ' The first pass counts only exact matches. Each expected character takes the
                    ' first equal input character still available.
                    If listaCharOK(i).ToString = listaCharIn(j).ToString Then

                        isOK += 1
                        ' The matched expected slot is blanked with ChrW(0) so the diacritic pass
                        ' below cannot count it a second time.
                        listaCharOK(i) = ChrW(0)
                        ' The matched input character is removed so it cannot satisfy another
                        ' expected one. Exit For must follow at once because the For bound was
                        ' computed before the removal.
                        listaCharIn.RemoveAt(j)
                        Exit For

                    End If

                Next

            Else

                Exit For

            End If

        Next

        ' The diacritic pass runs only when some input characters are left unmatched after the
        ' exact pass.
        If listaCharIn.Count > 0 Then

            For i As Integer = 0 To listaCharOK.Count - 1 'Patrzymy jeszcze litery

                If listaCharIn.Count > 0 Then

                    For j As Integer = 0 To listaCharIn.Count - 1

                        ' Character blanked in the first pass hold ChrW(0), which contains no
                        ' diacritic, so only expected characters still unmatched can succeed here.
                        Dim tempCharOk As String = listaCharOK(i)

                        ' Example: expected "ŁA" and typed "AL". The exact pass matches A and
                        ' leaves "L", then here Ł maps to L and matches, giving isOK 2 with
                        ' nothing left over.
                        If tempCharOk.Contains("Ó") Then
                            tempCharOk = Replace(tempCharOk, "Ó", "O")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        ' Each check maps one diacritic to its base letter. Only one of them can
                        ' apply to a single character, and each success removes the input
                        ' character and leaves the loop, as in the exact pass.
                        If tempCharOk.Contains("Ą") Then
                            tempCharOk = Replace(tempCharOk, "Ą", "A")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ł") Then
                            tempCharOk = Replace(tempCharOk, "Ł", "L")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ę") Then
                            tempCharOk = Replace(tempCharOk, "Ę", "E")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ś") Then
                            tempCharOk = Replace(tempCharOk, "Ś", "S")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ż") Then
                            tempCharOk = Replace(tempCharOk, "Ż", "Z")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ź") Then
                            tempCharOk = Replace(tempCharOk, "Ź", "Z")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ć") Then
                            tempCharOk = Replace(tempCharOk, "Ć", "C")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ń") Then
                            tempCharOk = Replace(tempCharOk, "Ń", "N")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If

                    Next

                Else

                    Exit For

                End If

            Next

        End If

        ' Success needs every expected character matched and no extra input left. For expected
        ' "ABC", typing "CBA" passes, while "AB" (isOK 2) and "ABCC" (a leftover C) both fail.
        If isOK = listaCharOK.Count AndAlso listaCharIn.Count = 0 Then

            txtb.BackColor = Color.GreenYellow
            ' The reward is the original level divided by ten as a Double, so a correct answer at
            ' level 23 adds 2.3 to punkty.
            punkty += poziom / 10

        Else

            txtb.BackColor = Color.Tomato

        End If

    End Sub


    ''' <summary>
    ''' Scores one answer against two consecutive pairs at once, using the same two-pass order-free
    ''' matching, colouring and reward as checker.
    ''' </summary>
    Public Sub checker2(ByRef txtb As TextBox, ByVal poziom As Integer, ByVal licznik As Integer)

        Dim isOK As Integer = 0
        Dim tekstIn As String = txtb.Text
        Dim listaOK As New List(Of String)
        ' The expected text joins pair licznik and pair licznik + 1, so licznik + 1 must also be a
        ' valid index in both lists.
        Dim tekstOK As String = (listaL(licznik) & listaR(licznik)).ToString & (listaL(licznik + 1) & listaR(licznik + 1)).ToString
        Dim listaCharIn As New List(Of Char), listaCharOK As New List(Of Char)

        For i As Integer = 0 To tekstIn.Length - 1
            listaCharIn.Add(tekstIn.Chars(i))
        Next

        For i As Integer = 0 To tekstOK.Length - 1
            listaCharOK.Add(tekstOK.Chars(i))
        Next

        'porownywanie znakow

        For i As Integer = 0 To listaCharOK.Count - 1 'Patrzymy jeszcze litery

            If listaCharIn.Count > 0 Then

                For j As Integer = 0 To listaCharIn.Count - 1

                    ' Exact-match pass over the four joined rows. A matched expected slot is
                    ' blanked and the matched input character removed before leaving the inner
                    ' loop.
                    If listaCharOK(i).ToString = listaCharIn(j).ToString Then

                        isOK += 1
                        listaCharOK(i) = ChrW(0)
                        listaCharIn.RemoveAt(j)
                        Exit For

                    End If

                Next

            Else

                Exit For

            End If

        Next

        ' As in checker, the diacritic mapping is tried only when typed characters remain after
        ' the exact pass.
        If listaCharIn.Count > 0 Then

            For i As Integer = 0 To listaCharOK.Count - 1 'Patrzymy jeszcze litery

                If listaCharIn.Count > 0 Then

                    For j As Integer = 0 To listaCharIn.Count - 1

                        Dim tempCharOk As String = listaCharOK(i)

                        If tempCharOk.Contains("Ó") Then
                            tempCharOk = Replace(tempCharOk, "Ó", "O")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ą") Then
                            tempCharOk = Replace(tempCharOk, "Ą", "A")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ł") Then
                            tempCharOk = Replace(tempCharOk, "Ł", "L")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ę") Then
                            tempCharOk = Replace(tempCharOk, "Ę", "E")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ś") Then
                            tempCharOk = Replace(tempCharOk, "Ś", "S")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ż") Then
                            tempCharOk = Replace(tempCharOk, "Ż", "Z")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ź") Then
                            tempCharOk = Replace(tempCharOk, "Ź", "Z")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ć") Then
                            tempCharOk = Replace(tempCharOk, "Ć", "C")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If tempCharOk.Contains("Ń") Then
                            tempCharOk = Replace(tempCharOk, "Ń", "N")
                            If tempCharOk = listaCharIn(j).ToString Then
                                isOK += 1
                                listaCharIn.RemoveAt(j)
                                Exit For
                            End If
                        End If

                    Next

                Else

                    Exit For

                End If

            Next

        End If

        ' The condition is the same as in checker, but listaCharOK now holds the characters of
        ' both pairs, so every one of them must be typed.
        If isOK = listaCharOK.Count AndAlso listaCharIn.Count = 0 Then

            txtb.BackColor = Color.GreenYellow
            punkty += poziom / 10

        Else

            txtb.BackColor = Color.Tomato

        End If

    End Sub

End Class
'####################################################################################################################################################################################################################################
