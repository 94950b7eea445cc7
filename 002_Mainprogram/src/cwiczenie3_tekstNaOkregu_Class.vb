''' <summary>
''' Generates a recall exercise of four random strings shown on the top, bottom, left and right
''' labels, then scores the text the user typed against them. Wygenaruj must run before checker: it
''' refills listaWygenerowanychLiczb with the four strings in the order top, bottom, left, right,
''' and checker reads exactly those four entries and joins them. Scoring ignores order: it counts
''' how many generated characters can be paired with distinct typed characters, and a second pass
''' accepts a plain Latin letter in place of a Polish diacritic one. A passing answer colours the
''' text box green and adds a point, and checks are grouped in blocks of ten that can set udana.
''' </summary>
Public Class cwiczenie3_tekstNaOkregu_Class
    ''' <summary>
    ''' One generator is reused for every draw in every call.
    ''' </summary>
    Dim randomNum As New Random()
    Dim zasoby As New Zasoby()
    ''' <summary>
    ''' Holds the four generated strings at index 0 top, 1 bottom, 2 left and 3 right; Wygenaruj
    ''' fills it and checker reads it.
    ''' </summary>
    Dim listaWygenerowanychLiczb As New List(Of String)
    ''' <summary>
    ''' Number of checks made in the current block of ten; checker returns it to 0 when it reaches
    ''' 10.
    ''' </summary>
    Public doDziesieciu As Integer
    Public licznik As Integer = 0
    Public punkty As Integer = 0
    ''' <summary>
    ''' Set by checker when the tenth check of a block passes; each Wygenaruj call clears it.
    ''' </summary>
    Public udana As Boolean = False

    ''' <summary>
    ''' rodzaj True builds strings of letters and False builds strings of digits; poziom sets the
    ''' string lengths. Only the Text of each label is written.
    ''' </summary>
    Public Sub Wygenaruj(ByRef LabelL As Label, ByRef LabelR As Label, ByRef LabelG As Label, ByRef LabelD As Label, rodzaj As Boolean, poziom As Integer)

        ' Poziom2 is the top and bottom length and grows by one every 20 levels. Poziom3 is the
        ' base side length and grows every 10 levels. For example, poziom 23 gives Poziom2 = 2 and
        ' Poziom3 = 3.
        Dim Poziom2 As Integer = CInt(Math.Floor(poziom / 20)) + 1
        Dim Poziom3 As Integer = CInt(Math.Floor(poziom / 10)) + 1
        Dim Poziom4 As Integer = poziom
        ' Poziom4 becomes the position within the current band of ten, from 0 to 9; for poziom 23
        ' it is 3.
        Poziom4 = Poziom4 - ((Poziom3 - 1) * 10)
        ' Clearing first leaves exactly four entries after the call, and checker's fixed indices 0
        ' to 3 depend on that.
        listaWygenerowanychLiczb.Clear()

        If rodzaj = True Then

        For t As Integer = 0 To 0
                Dim bufor As String = ""
            For i As Integer = 0 To Poziom2 - 1
                ' The upper bound of Random.Next is exclusive, so n runs from 1 to 24; each
                ' character is whatever ToString gives for that Zasoby.LetterType value.
                Dim n As Integer = randomNum.Next(1, 25)
                bufor = bufor + (CType(n, Zasoby.LetterType)).ToString()
            Next
            ' The single-pass loop only scopes bufor; this string is entry 0, the top label.
            listaWygenerowanychLiczb.Add(bufor)
            LabelG.Text = bufor
        Next

            For t As Integer = 0 To 0
                Dim n As Integer
                Dim bufor As String = ""
                For i As Integer = 0 To Poziom2 - 1
                    n = randomNum.Next(1, 25)
                    bufor = bufor + (CType(n, Zasoby.LetterType)).ToString()
                Next
                ' Entry 1, the bottom label.
                listaWygenerowanychLiczb.Add(bufor)
                LabelD.Text = bufor
            Next

            Dim wylosowane As String
            wylosowane = ""
            Dim losowa As Integer
            ' A coin flip that picks the side which may be one character shorter.
            Dim lewyKrotszy As Boolean = 0 < randomNum.Next(0, 2)
            ' The chosen side gets Poziom3 - 1 characters only when Poziom3 > 1 and Poziom4 < 5,
            ' that is, in the first half of each ten-level band from level 10 up; otherwise it
            ' gets Poziom3. Poziom 23 gives sides of 2 and 3, poziom 27 gives 3 and 3, and poziom
            ' 5 gives 1 and 1.
            If lewyKrotszy Then
                If Poziom3 > 1 Then
                    If Poziom4 < 5 Then
                        For i As Integer = 0 To (Poziom3 - 2)
                            losowa = randomNum.Next(1, 25)
                            wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                        Next
                    Else
                        For i As Integer = 0 To (Poziom3 - 1)
                            losowa = randomNum.Next(1, 25)
                            wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                        Next
                    End If
                Else
                    For i As Integer = 0 To (Poziom3 - 1)
                        losowa = randomNum.Next(1, 25)
                        wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                    Next
                End If
            Else
                For i As Integer = 0 To (Poziom3 - 1)
                    losowa = randomNum.Next(1, 25)
                    wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                Next
            End If
            ' Entry 2, the left label.
            listaWygenerowanychLiczb.Add(wylosowane)
            LabelL.Text = wylosowane
            ' wylosowane is reused for the right side, so it must start empty again here.
            wylosowane = ""

            ' This mirrors the left-side rule with the condition reversed, so at most one side is
            ' ever shortened.
            If Not lewyKrotszy Then
                If Poziom3 > 1 Then
                    If Poziom4 < 5 Then
                        For i As Integer = 0 To (Poziom3 - 2)
                            losowa = randomNum.Next(1, 25)
                            wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                        Next
                    Else
                        For i As Integer = 0 To (Poziom3 - 1)
                            losowa = randomNum.Next(1, 25)
                            wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                        Next
                    End If
                Else
                    For i As Integer = 0 To (Poziom3 - 1)
                        losowa = randomNum.Next(1, 25)
                        wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                    Next
                End If
            Else
                For i As Integer = 0 To (Poziom3 - 1)
                    losowa = randomNum.Next(1, 25)
                    wylosowane = wylosowane + (CType(losowa, Zasoby.LetterType)).ToString()
                Next
            End If
            ' Entry 3, the right label.
            listaWygenerowanychLiczb.Add(wylosowane)
            LabelR.Text = wylosowane
        Else

            ' The digit branch has the same structure and lengths as the letter branch, but each
            ' character is a single digit from 0 to 9 drawn by Next(0, 10).
            For t As Integer = 0 To 0
                Dim bufor As String = ""
                For i As Integer = 0 To Poziom2 - 1
                    bufor = bufor + Convert.ToString(randomNum.Next(0, 10))
                Next
                listaWygenerowanychLiczb.Add(bufor)
                LabelG.Text = bufor
            Next

            For t As Integer = 0 To 0
                Dim bufor As String = ""
                For i As Integer = 0 To Poziom2 - 1
                    bufor = bufor + Convert.ToString(randomNum.Next(0, 10))
                Next
                listaWygenerowanychLiczb.Add(bufor)
                LabelD.Text = bufor
            Next

            Dim wylosowane As String
            wylosowane = ""
            Dim lewyKrotszy As Boolean = 0 < randomNum.Next(0, 2)
            If lewyKrotszy Then
                If Poziom3 > 1 Then
                    If Poziom4 < 5 Then
                        For i As Integer = 0 To (Poziom3 - 2)
                            wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                        Next
                    Else
                        For i As Integer = 0 To (Poziom3 - 1)
                            wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                        Next
                    End If
                Else
                    For i As Integer = 0 To (Poziom3 - 1)
                        wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                    Next
                End If
            Else
                For i As Integer = 0 To (Poziom3 - 1)
                    wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                Next
            End If
            listaWygenerowanychLiczb.Add(wylosowane)
            LabelL.Text = wylosowane
            wylosowane = ""

            If Not lewyKrotszy Then
                If Poziom3 > 1 Then
                    If Poziom4 < 5 Then
                        For i As Integer = 0 To (Poziom3 - 2)
                            wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                        Next
                    Else
                        For i As Integer = 0 To (Poziom3 - 1)
                            wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                        Next
                    End If
                Else
                    For i As Integer = 0 To (Poziom3 - 1)
                        wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                    Next
                End If
            Else
                For i As Integer = 0 To (Poziom3 - 1)
                    wylosowane = wylosowane + Convert.ToString(randomNum.Next(0, 10))
                Next
            End If
            listaWygenerowanychLiczb.Add(wylosowane)
            LabelR.Text = wylosowane
        End If
        ' A flag left over from a finished block is cleared as soon as a new exercise is
        ' generated.
        udana = False
    End Sub

    ''' <summary>
    ''' Wygenaruj must have run first; with fewer than four entries in the list, the indexing on the
    ''' lines below throws.
    ''' </summary>
    Public Sub checker(ByRef txtb As TextBox, poziom As Integer)
        Dim czyGT As Integer = 0
        Dim e As String = txtb.Text
        ' g joins top, bottom, left and right, and each character of g is one target to match.
        Dim g As String = (listaWygenerowanychLiczb(0) + listaWygenerowanychLiczb(1) + listaWygenerowanychLiczb(2) + listaWygenerowanychLiczb(3)).ToString()
        Dim ele As List(Of Char) = New List(Of Char)
        Dim gueue As List(Of Char) = New List(Of Char)
        Dim dopasowane As List(Of Integer) = New List(Of Integer)
        For i As Integer = 0 To (e.Length - 1) Step 1
            ele.Add(e(i))
        Next
        For i As Integer = 0 To (g.Length - 1) Step 1
            gueue.Add(g(i))
        Next
        ' First pass: for each target in order, take the first remaining typed character equal to
        ' it, and record the target index so the second pass skips it. Typed "ba" against targets
        ' "ab" matches both targets, and a typed character can be used only once.
        For i As Integer = 0 To (gueue.Count - 1) Step 1
            If 0 < ele.Count Then
                For j As Integer = 0 To (ele.Count - 1) Step 1
                    If (gueue(i).ToString() = ele(j).ToString()) Then
                        czyGT += 1
                        dopasowane.Add(i)
                        ' Removing the typed character and leaving the inner loop at once stops
                        ' one keystroke from matching two targets, and keeps the index j valid
                        ' after the removal.
                        ele.RemoveAt(j)
                        Exit For
                    End If
                Next
            Else
                ' No typed characters are left, so none of the remaining targets can match.
                Exit For
            End If
        Next
        ' The second pass runs only while typed characters are left over. Unmatched targets that
        ' are Polish diacritic letters also match their base letter, so a target Ł accepts a typed
        ' L. Every comparison stays case-sensitive.
        If 0 < ele.Count Then
            For i As Integer = 0 To (gueue.Count - 1) Step 1
                If 0 < ele.Count Then
                    For j As Integer = 0 To (ele.Count - 1) Step 1
                        ' Targets already matched become an empty string, so none of the diacritic
                        ' checks below can fire for them. Each target still pairs with at most one
                        ' leftover, because a match exits the inner loop.
                        Dim temp As String = If(dopasowane.Contains(i), "", gueue(i).ToString())
                        If (temp.Contains("Ó")) Then
                            temp = Replace(temp, "Ó", "O")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ą")) Then
                            temp = Replace(temp, "Ą", "A")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ł")) Then
                            temp = Replace(temp, "Ł", "L")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ę")) Then
                            temp = Replace(temp, "Ę", "E")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ś")) Then
                            temp = Replace(temp, "Ś", "S")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ż")) Then
                            temp = Replace(temp, "Ż", "Z")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ź")) Then
                            temp = Replace(temp, "Ź", "Z")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ć")) Then
                            temp = Replace(temp, "Ć", "C")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                        If (temp.Contains("Ń")) Then
                            temp = Replace(temp, "Ń", "N")
                            If (temp = ele(j).ToString()) Then
                                czyGT += 1
                                ele.RemoveAt(j)
                                Exit For
                            End If
                        End If
                    Next
                Else
                    Exit For
                End If
            Next
        End If

        ' Every check counts toward the block of ten, whether it passes or fails.
        doDziesieciu += 1
        ' A pass needs strictly more matches than 80% of the target count, rounded down. With 10
        ' targets that means 9 matches, and with 7 targets (floor of 5.6 is 5) it means 6. Extra
        ' typed characters do not lower the count.
        If czyGT > Math.Floor(gueue.Count * 0.8) Then
            txtb.BackColor = Color.GreenYellow
            ' udana is set only when the counter reaches 10 on a passing answer. The counter is
            ' reset at 10 whether the answer passes or fails.
            If doDziesieciu = 10 Then
                udana = True
                doDziesieciu = 0
            End If
            ' punkty is only ever incremented in this class and is never cleared here.
            punkty += 1
        Else
            txtb.BackColor = Color.Tomato
            If doDziesieciu = 10 Then
                doDziesieciu = 0
            End If
        End If
    End Sub
End Class
