''' <summary>
''' Draws a round of word pairs whose length grows with the level, then grades the answer typed for
''' one pair. generujIloscWierszy picks a pool from zasoby by level and fills slowoL and slowoR with
''' 12 random words each, so index i of both lists forms row i. checker must therefore run after
''' generujIloscWierszy, with a licznik inside that range. It splits the typed text, accepts words
''' typed without Polish diacritics, colours the TextBox and adds to punkty on success. punkty is a
''' running total that neither method resets.
''' </summary>
Public Class LiniaTrzySlowa_nm
    ''' <summary>
    ''' Holds the word pools; each generation empties and refills one of its lists before drawing
    ''' from it.
    ''' </summary>
    Dim zasoby As New Zasoby
    ''' <summary>
    ''' Left and right words of each row; checker reads both at the same index, so the two lists
    ''' must stay the same length.
    ''' </summary>
    Public slowoL As New List(Of String)
    Public slowoR As New List(Of String)


    ''' <summary>
    ''' One Random is kept for the object's lifetime, so repeated rounds continue one sequence
    ''' instead of creating a new generator per call.
    ''' </summary>
    Dim randomNum As New Random
    ''' <summary>
    ''' Word length chosen by the last generujIloscWierszy call; it selects which pool the branches
    ''' below draw from.
    ''' </summary>
    Dim SlowaLiterowe As Integer
    ''' <summary>
    ''' Sum of points earned by correct rows; checker adds poziom / 7 per success and nothing here
    ''' sets it back to 0.
    ''' </summary>
    Public punkty As Double = 0
    Public udana As Boolean = False

    ''' <summary>
    ''' Replaces both word lists with a fresh round for the given level. The level sets the word
    ''' length in steps of ten levels, and the round has 12 rows whatever the level.
    ''' </summary>
    Sub generujIloscWierszy(poziom As Integer)

        ' Clearing first keeps both lists at exactly 12 entries after the Adds below, instead of
        ' letting them grow across rounds.
        slowoR.Clear()
        slowoL.Clear()
        ' poziom / 10 is floating division; Math.Floor rounds it down and the result is converted
        ' to Integer, e.g. poziom 25 gives 2.5, floored to 2, plus 1 = 3.
        Dim zlozoneBloki As Integer = Math.Floor(poziom / 10) + 1
        ' Number of rows drawn per side; checker's licznik must lie in 0 to 11.
        Dim ilescWierszyNaBlok As Integer = 12
        Dim ilescWierszy As Integer = poziom
        ' Word length rises by one every ten levels: levels 0 to 9 give 3 letters, 25 gives
        ' Floor(2.5) + 3 = 5, and 170 to 179 give 20.
        SlowaLiterowe = Math.Floor(poziom / 10) + 3
        ' Position of the level inside its block of ten: for 25, zlozoneBloki is 3, so 25 - 2 * 10
        ' = 5.
        poziom = poziom - (zlozoneBloki - 1) * 10

        ' Each length from 3 to 20 has its own pool in zasoby; the branch only decides which list
        ' is regenerated and sampled.
        If SlowaLiterowe = 3 Then
            ' The pool is emptied just before GenerujLista3Literowa runs, so the draws below read
            ' only what that call leaves in it.
            zasoby.lista_3literowa.Clear()
            zasoby.GenerujLista3Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                ' Random.Next excludes its upper bound, so the index is valid for any non-empty
                ' pool. The draws are independent, so one word can appear in several rows. An
                ' empty pool makes Next return 0 and Item(0) throw.
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_3literowa.Count)
                slowoL.Add(zasoby.lista_3literowa.Item(randNum1).ToString)
            Next

            ' Right words are drawn separately from the same pool, so a row's right word may equal
            ' its left word.
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_3literowa.Count)
                slowoR.Add(zasoby.lista_3literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 4 Then
            ' Every ElseIf repeats the 3-letter steps against the pool for its own length, so a
            ' change to how words are drawn has to be made in each branch and in the Else.
            zasoby.lista_4literowa.Clear()
            zasoby.GenerujLista4Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_4literowa.Count)
                slowoL.Add(zasoby.lista_4literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_4literowa.Count)
                slowoR.Add(zasoby.lista_4literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 5 Then
            zasoby.lista_5literowa.Clear()
            zasoby.GenerujLista5Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_5literowa.Count)
                slowoL.Add(zasoby.lista_5literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_5literowa.Count)
                slowoR.Add(zasoby.lista_5literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 6 Then
            zasoby.lista_6literowa.Clear()
            zasoby.GenerujLista6Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_6literowa.Count)
                slowoL.Add(zasoby.lista_6literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_6literowa.Count)
                slowoR.Add(zasoby.lista_6literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 7 Then
            zasoby.lista_7literowa.Clear()
            zasoby.GenerujLista7Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_7literowa.Count)
                slowoL.Add(zasoby.lista_7literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_7literowa.Count)
                slowoR.Add(zasoby.lista_7literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 8 Then
            zasoby.lista_8literowa.Clear()
            zasoby.GenerujLista8Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_8literowa.Count)
                slowoL.Add(zasoby.lista_8literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_8literowa.Count)
                slowoR.Add(zasoby.lista_8literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 9 Then
            zasoby.lista_9literowa.Clear()
            zasoby.GenerujLista9Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_9literowa.Count)
                slowoL.Add(zasoby.lista_9literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_9literowa.Count)
                slowoR.Add(zasoby.lista_9literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 10 Then
            zasoby.lista_10literowa.Clear()
            zasoby.GenerujLista10Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_10literowa.Count)
                slowoL.Add(zasoby.lista_10literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_10literowa.Count)
                slowoR.Add(zasoby.lista_10literowa.Item(randNum2).ToString)
            Next


        ElseIf SlowaLiterowe = 11 Then
            zasoby.lista_11literowa.Clear()
            zasoby.GenerujLista11Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_11literowa.Count)
                slowoL.Add(zasoby.lista_11literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_11literowa.Count)
                slowoR.Add(zasoby.lista_11literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 12 Then
            zasoby.lista_12literowa.Clear()
            zasoby.GenerujLista12Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_12literowa.Count)
                slowoL.Add(zasoby.lista_12literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_12literowa.Count)
                slowoR.Add(zasoby.lista_12literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 13 Then
            zasoby.lista_13literowa.Clear()
            zasoby.GenerujLista13Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_13literowa.Count)
                slowoL.Add(zasoby.lista_13literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_13literowa.Count)
                slowoR.Add(zasoby.lista_13literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 14 Then
            zasoby.lista_14literowa.Clear()
            zasoby.GenerujLista14Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_14literowa.Count)
                slowoL.Add(zasoby.lista_14literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_14literowa.Count)
                slowoR.Add(zasoby.lista_14literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 15 Then
            zasoby.lista_15literowa.Clear()
            zasoby.GenerujLista15Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_15literowa.Count)
                slowoL.Add(zasoby.lista_15literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_15literowa.Count)
                slowoR.Add(zasoby.lista_15literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 16 Then
            zasoby.lista_16literowa.Clear()
            zasoby.GenerujLista16Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_16literowa.Count)
                slowoL.Add(zasoby.lista_16literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_16literowa.Count)
                slowoR.Add(zasoby.lista_16literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 17 Then
            zasoby.lista_17literowa.Clear()
            zasoby.GenerujLista17Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_17literowa.Count)
                slowoL.Add(zasoby.lista_17literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_17literowa.Count)
                slowoR.Add(zasoby.lista_17literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 18 Then
            zasoby.lista_18literowa.Clear()
            zasoby.GenerujLista18Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_18literowa.Count)
                slowoL.Add(zasoby.lista_18literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_18literowa.Count)
                slowoR.Add(zasoby.lista_18literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 19 Then
            zasoby.lista_19literowa.Clear()
            zasoby.GenerujLista19Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_19literowa.Count)
                slowoL.Add(zasoby.lista_19literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_19literowa.Count)
                slowoR.Add(zasoby.lista_19literowa.Item(randNum2).ToString)
            Next

        ElseIf SlowaLiterowe = 20 Then
            zasoby.lista_20literowa.Clear()
            zasoby.GenerujLista20Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoL.Add(zasoby.lista_20literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoR.Add(zasoby.lista_20literowa.Item(randNum2).ToString)
            Next

        Else
            ' Reached when the length falls outside 3 to 20: levels of 180 and above, or negative
            ' levels such as -5, where Floor(-0.5) + 3 = 2. Both cases reuse the 20-letter pool.
            zasoby.lista_20literowa.Clear()
            zasoby.GenerujLista20Literowa()
            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum1 As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoL.Add(zasoby.lista_20literowa.Item(randNum1).ToString)
            Next

            For i As Integer = 0 To ilescWierszyNaBlok - 1
                Dim randNum2 As Integer = randomNum.Next(0, zasoby.lista_20literowa.Count)
                slowoR.Add(zasoby.lista_20literowa.Item(randNum2).ToString)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Grades the text typed for row licznik. It passes when both expected words of that row appear
    ''' among the typed pieces, in any order and with extra pieces ignored, and the TextBox colour
    ''' shows the result.
    ''' </summary>
    Sub checker(ByRef txtb As TextBox, ByVal poziom As Integer, ByVal licznik As Integer)
        ' Counts expected words found; the cap after the inner loop limits each word to adding 1.
        Dim sukcessStringi As Integer = 0

        ' An empty box skips all matching and leaves the count at 0, so it ends in Tomato with no
        ' points.
        If Not txtb.Text = "" Then
            ' Expected answer in the same comma form the typed text is normalised to; a licznik
            ' outside the lists' range throws here.
            Dim wzorcowy As String = (slowoL.Item(licznik) & "," & slowoR.Item(licznik)).ToString

            Dim txtbx As String = txtb.Text

            ' The comma forms with spaces are collapsed before bare spaces are turned into commas;
            ' in the other order a space, comma, space sequence would become three commas.
            txtbx = Replace(txtbx, " , ", ",")
            txtbx = Replace(txtbx, ", ", ",")
            txtbx = Replace(txtbx, " ,", ",")
            ' Any remaining space becomes a separator, so words split by a space and words split
            ' by a comma give the same pieces. A run of spaces yields empty pieces, which match no
            ' expected word that has letters.
            txtbx = Replace(txtbx, " ", ",")
            txtbx = Replace(txtbx, "  ", ",")
            txtbx = Replace(txtbx, "   ", ",")
            txtbx = Replace(txtbx, " ", "")
            ' The pieces may include empty ones, and there may be more than two; only whether each
            ' expected word is among them matters.
            Dim c() As String = txtbx.Split(",")

            ' Two entries, left word then right word, as long as neither drawn word contains a
            ' comma.
            Dim w2() As String = wzorcowy.Split(",")

            For i As Integer = 0 To w2.Length - 1
                ' Count before this word, which the cap below uses to tell how much this word
                ' added.
                Dim przedSlowem As Integer = sukcessStringi
                ' Every typed piece is compared, so position does not matter, and one piece may
                ' match both words when they are equal.
                For j As Integer = 0 To c.Length - 1
                    Dim stringTesty As String = ""
                    ' ToUpper uses the current culture on both sides, so the comparison ignores
                    ' case.
                    If w2(i).ToUpper = c(j).ToUpper Then sukcessStringi += 1

                    ' The diacritic steps below work on one copy, and each replacement keeps the
                    ' earlier ones, so a piece matches only a stage reached so far. ŻÓŁĆ becomes
                    ' ŻOŁĆ, ŻOLĆ, ZOLĆ and finally ZOLC, which matches typed zolc, while żołc
                    ' matches no stage.
                    stringTesty = w2(i).ToUpper
                    If stringTesty.Contains("Ó") Then
                        stringTesty = Replace(stringTesty, "Ó", "O")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    ' Ą is checked on text where Ó is already replaced; the same chaining holds
                    ' for every letter down to Ń.
                    If stringTesty.Contains("Ą") Then
                        stringTesty = Replace(stringTesty, "Ą", "A")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    If stringTesty.Contains("Ł") Then
                        stringTesty = Replace(stringTesty, "Ł", "L")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    If stringTesty.Contains("Ę") Then
                        stringTesty = Replace(stringTesty, "Ę", "E")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    If stringTesty.Contains("Ś") Then
                        stringTesty = Replace(stringTesty, "Ś", "S")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    If stringTesty.Contains("Ż") Then
                        stringTesty = Replace(stringTesty, "Ż", "Z")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    ' Ź also maps to Z, so after the Ż and Ź steps a word holding both letters is
                    ' matched by plain Z in both places.
                    If stringTesty.Contains("Ź") Then
                        stringTesty = Replace(stringTesty, "Ź", "Z")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    If stringTesty.Contains("Ć") Then
                        stringTesty = Replace(stringTesty, "Ć", "C")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If

                    If stringTesty.Contains("Ń") Then
                        stringTesty = Replace(stringTesty, "Ń", "N")
                        If stringTesty = c(j).ToUpper Then sukcessStringi += 1
                    End If
                Next
                ' Folds several matches for this word, such as the same word typed twice or in two
                ' spellings, into one. Typing the left word twice therefore cannot pass a row
                ' whose words differ.
                If sukcessStringi > przedSlowem Then sukcessStringi = przedSlowem + 1
            Next


        End If
        ' The count records how many expected words were matched, at most one per word. Typing
        ' one word once reaches 2 when both words of the row are the same.
        If sukcessStringi >= 2 Then
            txtb.BackColor = Drawing.Color.GreenYellow

            ' Points grow with the level through floating division: poziom 14 adds 2.0, and poziom
            ' 10 adds about 1.43.
            punkty += poziom / 7
        Else
            ' Tomato marks a failed or empty answer, and punkty is left unchanged.
            txtb.BackColor = Drawing.Color.Tomato
        End If
    End Sub

End Class
