''' <summary>
''' Builds a nine-item exercise from levelled word lists and grades what the user types into a text
''' box against one item at a time. generujIloscWierszy fills slowoL by asking generuj_listy_slowA
''' for the lists of three consecutive levels and drawing one random entry from each in turn.
''' checker must run after it, since it reads slowoL by index. checker normalizes punctuation and
''' spacing in both texts, pairs expected and typed words one to one while tolerating missing Polish
''' diacritics, then colours the box and adds to punkty when enough words match.
''' </summary>
Public Class PPW_tekstZlinia_nm
    ''' <summary>
    ''' Supplies the word list for each level through generuj_listy_slowA.
    ''' </summary>
    Private zasoby As New Zasoby

    ''' <summary>
    ''' Holds the nine items drawn by generujIloscWierszy, with levels cycling poziom, poziom+1,
    ''' poziom+2. checker reads one of them through its licznik index, which must be 0 to 8.
    ''' </summary>
    Public slowoL As New List(Of String)
    Private slowoA As New List(Of String)
    Private slowoB As New List(Of String)
    Private slowoC As New List(Of String)
    Private randomNum As New Random
    ''' <summary>
    ''' Running score. checker adds poziom / 5 for each passed item and nothing here resets it, so
    ''' checking the same box twice adds twice.
    ''' </summary>
    Public punkty As Double = 0.0
    Public udana As Boolean = False
    ''' <summary>
    ''' Word count of the expected item from the latest checker call.
    ''' </summary>
    Private tester As Integer
    Public Sub generujIloscWierszy(ByVal poziom As Integer)
        ' slowoL is emptied so each call yields exactly nine items.
        slowoL.Clear()
        slowoB.Clear()
        slowoA.Clear()
        slowoC.Clear()
        Dim tempp As Integer = 9
        ' Uses three consecutive levels: with poziom 3 the lists come from levels 3, 4 and 5.
        ' Levels above 17 fall to the Case Else of generuj_listy_slowA, so poziom 16 or 17 pulls
        ' in the level-15 list. Each list needs at least one word, because Next(0, 0) returns 0
        ' and indexing an empty list throws.
        slowoA = generuj_listy_slowA(poziom)
        slowoB = generuj_listy_slowA(poziom + 1)
        slowoC = generuj_listy_slowA(poziom + 2)
        ' Item i takes its list from (i - 1) Mod 3: items 1, 4 and 7 come from slowoA, 2, 5 and 8
        ' from slowoB, and 3, 6 and 9 from slowoC. Draws can repeat a word, since nothing removes
        ' a drawn word from its list.
        For i = 1 To tempp
            If i = 1 Then
                slowoL.Add(slowoA(randomNum.Next(0, slowoA.Count)))
            ElseIf i = 2 Then
                slowoL.Add(slowoB(randomNum.Next(0, slowoB.Count)))
            ElseIf i = 3 Then
                slowoL.Add(slowoC(randomNum.Next(0, slowoC.Count)))
            ElseIf i = 4 Then
                slowoL.Add(slowoA(randomNum.Next(0, slowoA.Count)))
            ElseIf i = 5 Then
                slowoL.Add(slowoB(randomNum.Next(0, slowoB.Count)))
            ElseIf i = 6 Then
                slowoL.Add(slowoC(randomNum.Next(0, slowoC.Count)))
            ElseIf i = 7 Then
                slowoL.Add(slowoA(randomNum.Next(0, slowoA.Count)))
            ElseIf i = 8 Then
                slowoL.Add(slowoB(randomNum.Next(0, slowoB.Count)))
            ElseIf i = 9 Then
                slowoL.Add(slowoC(randomNum.Next(0, slowoC.Count)))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Grades item licznik against the text in txtb. poziom sets the reward, and the box is
    ''' recoloured in place.
    ''' </summary>
    Public Sub checker(ByRef txtb As TextBox, ByVal poziom As Integer, ByVal licznik As Integer)

        Dim ilosc_hint As Integer = 0
        ' An empty box is left uncoloured and unscored.
        If txtb.Text <> "" Then
            Dim oa As String = slowoL(licznik).ToString
            Dim ob As String = txtb.Text
            ' Both texts go through the same steps: the listed punctuation is deleted, commas lose
            ' surrounding single spaces, and spaces become commas, so words end up
            ' comma-separated. For example, 'Ala, ma kota!' becomes 'Ala,ma,kota'.
            ob = Replace(ob, "!", "")
            ob = Replace(ob, "?", "")
            ob = Replace(ob, ".", "")
            ob = Replace(ob, "-", "")
            ob = Replace(ob, "'", "")
            ob = Replace(ob, " , ", ",")
            ob = Replace(ob, ", ", ",")
            ob = Replace(ob, " ,", ",")
            ob = Replace(ob, " ", ",")
            ob = Replace(ob, "  ", ",")
            ob = Replace(ob, "   ", ",")
            ob = Replace(ob, " ", ",")

            ' Split yields at least one element. Separators side by side leave empty strings,
            ' which take part in matching like words.
            Dim ile_ob = ob.Split(",")

            Dim o As String = oa
            o = Replace(o, "!", "")
            o = Replace(o, "?", "")
            o = Replace(o, ".", "")
            o = Replace(o, "-", "")
            o = Replace(o, "'", "")
            o = Replace(o, " , ", ",")
            o = Replace(o, ", ", ",")
            o = Replace(o, " ,", ",")
            o = Replace(o, " ", ",")
            o = Replace(o, "  ", ",")
            o = Replace(o, "   ", ",")
            o = Replace(o, " ", ",")

            Dim ile_o = o.Split(",")
            tester = ile_o.Length
            ' uzyte(u) marks typed words already paired, so they cannot satisfy a second expected
            ' word.
            Dim uzyte(ile_ob.Length - 1) As Boolean
            ' Every expected word is compared with every typed word, ignoring case and
            ' position. Each typed word counts for at most one expected word, and each
            ' expected word for at most one typed word.
            For r = 0 To ile_o.Length - 1

                For u = 0 To ile_ob.Length - 1

                    If uzyte(u) Then Continue For
                    ' przed snapshots the count so the end of this pass can tell whether this
                    ' typed word matched.
                    Dim przed As Integer = ilosc_hint
                    Dim temp_temp As String = ""
                    If ile_o(r).ToUpper = ile_ob(u).ToUpper Then
                        ilosc_hint = ilosc_hint + 1
                    End If

                    ' The expected word is stripped of diacritics one letter kind at a time, in
                    ' the order below, and each stage is compared with the typed word, which is
                    ' only uppercased. Stages are cumulative, so 'ŁĄKA' is tried as 'ŁAKA' and
                    ' then 'LAKA': typed 'LAKA' or 'ŁAKA' match, but 'LĄKA' does not. Every stage
                    ' differs from the ones before it, so one pair adds at most one.
                    temp_temp = ile_o(r).ToUpper

                    If temp_temp.Contains("Ó") Then
                        temp_temp = Replace(temp_temp, "Ó", "O")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ą") Then
                        temp_temp = Replace(temp_temp, "Ą", "A")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ł") Then
                        temp_temp = Replace(temp_temp, "Ł", "L")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ę") Then
                        temp_temp = Replace(temp_temp, "Ę", "E")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ś") Then
                        temp_temp = Replace(temp_temp, "Ś", "S")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ż") Then
                        temp_temp = Replace(temp_temp, "Ż", "Z")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ź") Then
                        temp_temp = Replace(temp_temp, "Ź", "Z")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ć") Then
                        temp_temp = Replace(temp_temp, "Ć", "C")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    If temp_temp.Contains("Ń") Then
                        temp_temp = Replace(temp_temp, "Ń", "N")
                        If temp_temp = ile_ob(u).ToUpper Then
                            ilosc_hint = ilosc_hint + 1
                        End If
                    End If
                    ' A match pairs this typed word and stops the search, moving on to the next
                    ' expected word.
                    If ilosc_hint > przed Then
                        uzyte(u) = True
                        Exit For
                    End If

                Next
            Next

            ' Pass thresholds by expected word count n: n = 1 needs its one word, n of 2 or 3
            ' needs two, and larger n needs Floor(0.8 * n), for example 4 of 5, 4 of 6 or 7 of 9.
            If ile_o.Length = 1 Then
                If ilosc_hint = 1 Then
                    txtb.BackColor = Color.GreenYellow
                    ' poziom / 5 is floating-point division, so level 3 adds 0.6.
                    punkty += poziom / 5
                Else
                    txtb.BackColor = Color.Tomato
                End If
            ElseIf ile_o.Length > 1 And ile_o.Length < 4 Then
                If ilosc_hint >= 2 Then
                    txtb.BackColor = Color.GreenYellow
                    punkty += poziom / 5
                Else
                    txtb.BackColor = Color.Tomato
                End If
            Else
                If ilosc_hint >= Math.Floor(ile_o.Length * 0.8) Then
                    txtb.BackColor = Color.GreenYellow
                    punkty += poziom / 5
                Else
                    txtb.BackColor = Color.Tomato
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Maps a level from 1 to 17 to its list in zasoby, clearing the list before the fill call so
    ''' it holds only what that call puts in. There is no listaQ branch, and any other level,
    ''' including 0 or negatives, falls to the level-15 list.
    ''' </summary>
    Private Function generuj_listy_slowA(ByVal lewel As Integer) As List(Of String)
        Select Case lewel
            Case 1
                zasoby.listaA.Clear()
                zasoby.Generuj_listeA()
                Return zasoby.listaA
            Case 2
                zasoby.listaB.Clear()
                zasoby.Generuj_listeB()
                Return zasoby.listaB
            Case 3
                zasoby.listaC.Clear()
                zasoby.Generuj_listeC()
                Return zasoby.listaC
            Case 4
                zasoby.listaD.Clear()
                zasoby.Generuj_listeD()
                Return zasoby.listaD
            Case 5
                zasoby.listaE.Clear()
                zasoby.Generuj_listeE()
                Return zasoby.listaE
            Case 6
                zasoby.listaF.Clear()
                zasoby.Generuj_listeF()
                Return zasoby.listaF
            Case 7
                zasoby.listaG.Clear()
                zasoby.Generuj_listeG()
                Return zasoby.listaG
            Case 8
                zasoby.listaH.Clear()
                zasoby.Generuj_listeH()
                Return zasoby.listaH
            Case 9
                zasoby.listaI.Clear()
                zasoby.Generuj_listeI()
                Return zasoby.listaI
            Case 10
                zasoby.listaJ.Clear()
                zasoby.Generuj_listeJ()
                Return zasoby.listaJ
            Case 11
                zasoby.listaK.Clear()
                zasoby.Generuj_listeK()
                Return zasoby.listaK
            Case 12
                zasoby.listaL.Clear()
                zasoby.Generuj_listeL()
                Return zasoby.listaL
            Case 13
                zasoby.listaM.Clear()
                zasoby.Generuj_listeM()
                Return zasoby.listaM
            Case 14
                zasoby.listaN.Clear()
                zasoby.Generuj_listeN()
                Return zasoby.listaN
            Case 15
                zasoby.listaO.Clear()
                zasoby.Generuj_listeO()
                Return zasoby.listaO
            Case 16
                zasoby.listaP.Clear()
                zasoby.Generuj_listeP()
                Return zasoby.listaP
            Case 17

                zasoby.listaR.Clear()
                zasoby.Generuj_listeR()
                Return zasoby.listaR
            ' Gives the same list as level 15, for example when generujIloscWierszy gets poziom 17
            ' and asks for levels 18 and 19.
            Case Else
                zasoby.listaO.Clear()
                zasoby.Generuj_listeO()
                Return zasoby.listaO
        End Select
    End Function


End Class
