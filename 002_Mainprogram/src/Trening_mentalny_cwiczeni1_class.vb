' Runs one round of a mental-arithmetic drill in Windows Forms. generujIloscWierszy picks operands
' and an operation from a difficulty number, shows the task on a single large label inside the
' host panel, and stores the correct answer in wynik. It then picks one answer panel at random to
' hold the correct label and passes the other two to dodaj_odpowiedz_doA for wrong answers, whose
' values come from generujWynik. generujWynik must be called with pierwszy True first, because
' that call saves its distractor in wynikowicz and the second call rejects values equal to it or
' to wynik. Before new labels are added, zwolnij_odpowiedzi disposes the previous round's labels
' and their fonts, and the click handlers color a picked label green or red.
Imports System.Drawing.Text

Public Class Trening_mentalny_cwiczeni1_class

        ''' <summary>
        ''' Draws the operands, the operation type and the panel placement; rand below is a separate
        ''' generator used for the sign and order choices inside generujWynik.
        ''' </summary>
        Dim randomNum As Random = New Random()
        ''' <summary>
        ''' Correct answer of the current round; generujIloscWierszy sets it before
        ''' dodaj_odpowiedz_doA reads it for the correct label and generujWynik compares distractors
        ''' against it.
        ''' </summary>
        Dim wynik As Double
        ''' <summary>
        ''' Operation selected for the round: 0 addition, 1 subtraction, 2 multiplication, 3
        ''' division.
        ''' </summary>
        Dim rodzaj_dzialania_kontroler As Integer
        ''' <summary>
        ''' One label reused across rounds to show the task; only its text changes, and it is added
        ''' to the host panel once.
        ''' </summary>
        Dim panel_dzialania As New Label

        Dim wiecej As Integer 'od ilu cyfr rozpoczyna się generowanie
        Dim privateFonts As PrivateFontCollection = New PrivateFontCollection()
        Public szanse As Integer = 3

        Dim rand As New Random
        ''' <summary>
        ''' Value of the first distractor, kept so the second distractor can avoid repeating it.
        ''' </summary>
        Dim wynikowicz As Integer = 0

        ''' <summary>
        ''' Sets a 72-point font on the task label. It uses the first family of the private
        ''' collection when BuxtonSketch.ttf exists in the data folder beside the executable, and
        ''' Arial otherwise.
        ''' </summary>
        Sub generator_fontow()
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf") = True Then
                privateFonts.AddFontFile(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf")
                Dim fontName As Font = New Font(privateFonts.Families(0), 72)
                panel_dzialania.Font = fontName
            Else
                Dim fontName As Font = New Font("Arial", 72)
                panel_dzialania.Font = fontName
            End If
        End Sub
        ''' <summary>
        ''' Builds a new round. Example: poziomTrudnosci 30 gives operands 1 to 9 and either
        ''' addition or subtraction; with 7 and 4 and subtraction, the label reads 7 - 4 and wynik
        ''' is 3.
        ''' </summary>
        Public Sub generujIloscWierszy(ByRef _panel As Panel, ByRef _panel_A As Panel, ByRef _panel_B As Panel, ByRef _panel_C As Panel, ByVal poziomTrudnosci As Integer)
            'to samo t2 tylko w trybie rozszerzonym(większe liczby)
            If _panel.Controls.Contains(panel_dzialania) = False Then
                ' The Contains check keeps the reused task label from being added a second time on
                ' later rounds.
                _panel.Controls.Add(panel_dzialania)
            End If

            ' Old answer labels are disposed together with their fonts before the clear, so those
            ' fonts are released rather than only detached from the panels.
            zwolnij_odpowiedzi(_panel_A)
            zwolnij_odpowiedzi(_panel_B)
            zwolnij_odpowiedzi(_panel_C)
            _panel_A.Controls.Clear()
            _panel_B.Controls.Clear()
            _panel_C.Controls.Clear()

            ' Translucent gray is the resting color; mouseleaveGlow restores the same value after
            ' a hover.
            _panel_A.BackColor = Color.FromArgb(40, Color.Gray)
            _panel_B.BackColor = Color.FromArgb(40, Color.Gray)
            _panel_C.BackColor = Color.FromArgb(40, Color.Gray)

            Dim liczba_do_mnozenia As Integer = 0
            Dim liczba_do_mnozenia2 As Integer = 0
            Dim liczba_do_dzielenia As Integer = 0
            Dim liczba_do_dzielenia2 As Integer = 0
            Dim przypisanie_side_panel As Integer = 0

            ' Reset before the operation branches assign the new answer for this round.
            wynik = 0

            '########### Modyfikacja długosci działania
            If poziomTrudnosci <= 50 Then
                ' Operand ranges by difficulty: up to 50 gives 1 to 9, 51 to 100 gives 1 to 99,
                ' 101 to 200 keeps 1 to 99 for the first pair, and above 200 gives 1 to 999. The
                ' upper bound of Next is exclusive.
                liczba_do_mnozenia = randomNum.Next(1, 10)
                liczba_do_mnozenia2 = randomNum.Next(1, 10)
                liczba_do_dzielenia = randomNum.Next(1, 10)
                liczba_do_dzielenia2 = randomNum.Next(1, 10)

            ElseIf poziomTrudnosci > 50 And poziomTrudnosci <= 100 Then
                liczba_do_mnozenia = randomNum.Next(1, 100)
                liczba_do_mnozenia2 = randomNum.Next(1, 100)
                liczba_do_dzielenia = randomNum.Next(1, 100)
                liczba_do_dzielenia2 = randomNum.Next(1, 100)

            ElseIf poziomTrudnosci > 100 And poziomTrudnosci <= 200 Then
                liczba_do_mnozenia = randomNum.Next(1, 100)
                liczba_do_mnozenia2 = randomNum.Next(1, 100)
                liczba_do_dzielenia = randomNum.Next(1, 10)
                liczba_do_dzielenia2 = randomNum.Next(1, 10)

            Else
                liczba_do_mnozenia = randomNum.Next(1, 1000)
                liczba_do_mnozenia2 = randomNum.Next(1, 1000)
                liczba_do_dzielenia = randomNum.Next(1, 100)
                liczba_do_dzielenia2 = randomNum.Next(1, 100)

            End If


            If poziomTrudnosci <= 80 Then ' Poziom testowania 1,2 cyfry
                ' Next(0, 2) yields 0 or 1, so a difficulty up to 80 draws only addition or
                ' subtraction.
                rodzaj_dzialania_kontroler = randomNum.Next(0, 2)
                If poziomTrudnosci <= 40 Then
                    wiecej = 1
                Else
                    wiecej = randomNum.Next(1, 2)
                End If

            ElseIf poziomTrudnosci > 80 Then   ' Poziom testowania 2,3 cyfry
                If poziomTrudnosci <= 120 Then
                    wiecej = 1
                ElseIf poziomTrudnosci > 120 And poziomTrudnosci >= 160 Then
                    wiecej = randomNum.Next(1, 2)
                Else
                    wiecej = randomNum.Next(1, 3)

                End If
                ' Next(1, 4) yields 1, 2 or 3, so above 80 the round is subtraction,
                ' multiplication or division, never addition.
                rodzaj_dzialania_kontroler = randomNum.Next(1, 4)
            End If


            If rodzaj_dzialania_kontroler = 0 Then
                With panel_dzialania
                    .Dock = DockStyle.Fill
                    .Text = liczba_do_mnozenia.ToString & " + " & liczba_do_mnozenia2.ToString
                    .Visible = True
                    .TextAlign = ContentAlignment.MiddleCenter
                End With


                wynik = liczba_do_mnozenia + liczba_do_mnozenia2

                ' Which panel receives the correct answer is random. The chosen panel is passed
                ' first and the remaining two follow, so a draw of 1 puts the correct label in
                ' _panel_B and the wrong ones in _panel_A and _panel_C.
                przypisanie_side_panel = randomNum.Next(0, 3)
                If przypisanie_side_panel = 0 Then
                    dodaj_odpowiedz_doA(_panel_A, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_B, _panel_C, 0, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 1 Then
                    dodaj_odpowiedz_doA(_panel_B, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_C, 0, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 2 Then
                    dodaj_odpowiedz_doA(_panel_C, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_B, 0, poziomTrudnosci)
                End If
            ElseIf rodzaj_dzialania_kontroler = 1 Then

                With panel_dzialania
                    .Dock = DockStyle.Fill
                    .Text = liczba_do_mnozenia.ToString & " - " & liczba_do_mnozenia2.ToString
                    .Visible = True
                    .TextAlign = ContentAlignment.MiddleCenter
                End With

                ' The result can be negative when the second operand is larger; for example, 3 - 8
                ' gives -5.
                wynik = liczba_do_mnozenia - liczba_do_mnozenia2

                przypisanie_side_panel = randomNum.Next(0, 3)


                If przypisanie_side_panel = 0 Then
                    dodaj_odpowiedz_doA(_panel_A, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_B, _panel_C, 1, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 1 Then
                    dodaj_odpowiedz_doA(_panel_B, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_C, 1, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 2 Then
                    dodaj_odpowiedz_doA(_panel_C, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_B, 1, poziomTrudnosci)
                End If


            ElseIf rodzaj_dzialania_kontroler = 2 Then
                With panel_dzialania
                    .Dock = DockStyle.Fill
                    .Text = liczba_do_mnozenia.ToString & " x " & liczba_do_mnozenia2.ToString
                    .Visible = True
                    .TextAlign = ContentAlignment.MiddleCenter
                End With
                ' At the top difficulty the product reaches at most 999 x 999 = 998001, which is
                ' within Integer range.
                wynik = liczba_do_mnozenia * liczba_do_mnozenia2
                przypisanie_side_panel = randomNum.Next(0, 3)


                If przypisanie_side_panel = 0 Then
                    dodaj_odpowiedz_doA(_panel_A, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_B, _panel_C, 2, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 1 Then
                    dodaj_odpowiedz_doA(_panel_B, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_C, 2, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 2 Then
                    dodaj_odpowiedz_doA(_panel_C, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_B, 2, poziomTrudnosci)
                End If


            ElseIf rodzaj_dzialania_kontroler = 3 Then
                With panel_dzialania
                    .Dock = DockStyle.Fill
                    ' Division is shown as the product divided by the first operand, so it always
                    ' divides evenly; with 7 and 4 the label reads 28 ÷ 7.
                    .Text = (liczba_do_mnozenia * liczba_do_mnozenia2).ToString & " ÷ " & liczba_do_mnozenia.ToString
                    .Visible = True
                    .TextAlign = ContentAlignment.MiddleCenter
                End With
                ' The quotient equals the second operand, 4 in that example, and the rounding
                ' leaves this exact quotient unchanged.
                wynik = Math.Round(liczba_do_mnozenia * liczba_do_mnozenia2 / liczba_do_mnozenia, 2)

                przypisanie_side_panel = randomNum.Next(0, 3)

                If przypisanie_side_panel = 0 Then
                    dodaj_odpowiedz_doA(_panel_A, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_B, _panel_C, 3, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 1 Then
                    dodaj_odpowiedz_doA(_panel_B, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_C, 3, poziomTrudnosci)
                ElseIf przypisanie_side_panel = 2 Then
                    dodaj_odpowiedz_doA(_panel_C, liczba_do_mnozenia, liczba_do_mnozenia2, _panel_A, _panel_B, 3, poziomTrudnosci)
                End If
            End If


        End Sub
        ''' <summary>
        ''' Creates three 22-point labels that share one Font object. The correct label, named
        ''' prawda, goes into the first panel argument, and the two distractors go into the other
        ''' two. Each label gets a click handler that colors it and hover handlers that highlight
        ''' it.
        ''' </summary>
        Private Sub dodaj_odpowiedz_doA(ByRef _panel_A As Panel, ByVal cyfra As Integer, ByVal cyfra2 As Integer, ByRef _panel_B As Panel, ByRef _panel_C As Panel, ByVal rodzajDzialania As Integer, ByVal poziomTrudnosci As Integer)
            Dim Odpowiedz_prawidlowa As New Label
            Dim Odpowiedz_nieprawidlowa As New Label
            Dim Odpowiedz_nieprawidlowa2 As New Label

            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf") = True Then
                privateFonts.AddFontFile(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf")
                Dim fontName As Font = New Font(privateFonts.Families(0), 22)
                Odpowiedz_prawidlowa.Font = fontName
                Odpowiedz_nieprawidlowa.Font = fontName
                Odpowiedz_nieprawidlowa2.Font = fontName

            Else
                Dim fontName As Font = New Font("Arial", 22)
                Odpowiedz_prawidlowa.Font = fontName
                Odpowiedz_nieprawidlowa.Font = fontName
                Odpowiedz_nieprawidlowa2.Font = fontName

            End If


            With Odpowiedz_prawidlowa
                .Dock = DockStyle.Fill
                .Name = "prawda"
                ' Reads the shared wynik, so generujIloscWierszy must have set it before this
                ' call.
                .Text = wynik.ToString
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With

            _panel_A.Controls.Add(Odpowiedz_prawidlowa)
            AddHandler Odpowiedz_prawidlowa.Click, AddressOf PB_prawda
            AddHandler Odpowiedz_prawidlowa.MouseEnter, AddressOf mouseEnterGlow
            AddHandler Odpowiedz_prawidlowa.MouseLeave, AddressOf mouseleaveGlow

            With Odpowiedz_nieprawidlowa
                .Dock = DockStyle.Fill
                ' Must run before the False call below, because this call stores its value in
                ' wynikowicz for the second call to avoid.
                .Text = generujWynik(rodzajDzialania, poziomTrudnosci, cyfra, cyfra2, wynik, True)
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With

            _panel_B.Controls.Add(Odpowiedz_nieprawidlowa)
            AddHandler Odpowiedz_nieprawidlowa.Click, AddressOf PB_falsz
            AddHandler Odpowiedz_nieprawidlowa.MouseEnter, AddressOf mouseEnterGlow
            AddHandler Odpowiedz_nieprawidlowa.MouseLeave, AddressOf mouseleaveGlow

            With Odpowiedz_nieprawidlowa2
                .Dock = DockStyle.Fill
                .Text = generujWynik(rodzajDzialania, poziomTrudnosci, cyfra, cyfra2, wynik, False)
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With

            _panel_C.Controls.Add(Odpowiedz_nieprawidlowa2)
            AddHandler Odpowiedz_nieprawidlowa2.Click, AddressOf PB_falsz
            AddHandler Odpowiedz_nieprawidlowa2.MouseEnter, AddressOf mouseEnterGlow
            AddHandler Odpowiedz_nieprawidlowa2.MouseLeave, AddressOf mouseleaveGlow
        End Sub
        ''' <summary>
        ''' A click on the correct label turns it green; the wrong labels are wired to PB_falsz
        ''' instead.
        ''' </summary>
        Sub PB_prawda(ByVal sender As Object, ByVal e As System.EventArgs)
            CType(sender, Label).BackColor = Color.Green


        End Sub
        ''' <summary>
        ''' A click on a distractor turns it red.
        ''' </summary>
        Sub PB_falsz(ByVal sender As Object, ByVal e As System.EventArgs)
            CType(sender, Label).BackColor = Color.Red


        End Sub
        ''' <summary>
        ''' Hover highlight shared by all three answer labels.
        ''' </summary>
        Sub mouseEnterGlow(ByVal sender As Object, ByVal e As System.EventArgs)
            CType(sender, Label).BackColor = Color.DarkGray
        End Sub
        ''' <summary>
        ''' Restores the resting translucent gray that was set on the panels.
        ''' </summary>
        Sub mouseleaveGlow(ByVal sender As Object, ByVal e As System.EventArgs)
            CType(sender, Label).BackColor = Color.FromArgb(40, Color.Gray)

        End Sub
        ''' <summary>
        ''' Produces one wrong answer near the correct one by shifting operands or results by a
        ''' random 1 to 9. With pierwszy True, the value is stored in wynikowicz. With False, the
        ''' function calls itself until the value differs from both wynik and wynikowicz. The return
        ''' type is Double, but the values pass through Integer variables, so the returned
        ''' distractors are whole numbers.
        ''' </summary>
        Private Function generujWynik(ByVal rodzaj As Integer, ByVal poziomTrudnosci As Integer, ByVal cyfra As Integer, ByVal cyfra2 As Integer, ByVal PrawidlowyWynik As Double, ByVal pierwszy As Boolean) As Double
            Dim i As Integer
            ' Chooses which operand order, or which operand, a multiplication or division
            ' distractor is built from.
            Dim Czy_runda_true As Integer = rand.Next(0, 2)
            Dim x, y As Integer
            If pierwszy Then
                If rodzaj = 0 Then
                    Dim Znak As Integer = rand.Next(0, 2)
                    If Znak = 1 Then
                        ' The offset of 1 to 9 is never zero and is applied in either direction,
                        ' so the first addition distractor can never equal the correct sum; for
                        ' example, 7 + 4 shifted down by 3 gives 8.
                        x = cyfra + cyfra2 + randomNum.Next(1, 10)
                    Else
                        x = cyfra + cyfra2 - randomNum.Next(1, 10)
                    End If
                    Dim czy_true As Boolean

                    If x = wynik Then
                        czy_true = True

                    End If
                    wynikowicz = x
                    Return x
                ElseIf rodzaj = 1 Then
                    Dim Znak As Integer = rand.Next(0, 2)
                    If Znak = 1 Then
                        y = cyfra - cyfra2 + randomNum.Next(1, 10)
                    Else
                        y = cyfra - cyfra2 - randomNum.Next(1, 10)
                    End If
                    Dim czy_true As Boolean

                    If y = wynik Then
                        czy_true = True

                    End If
                    wynikowicz = y
                    Return y
                ElseIf rodzaj = 2 Then
                    Dim Znak As Integer = rand.Next(0, 2)
                    ' Both orders give the same product, so either path yields the product plus or
                    ' minus 1 to 9.
                    If Czy_runda_true = 0 Then
                        If Znak = 1 Then
                            i = cyfra * cyfra2 + randomNum.Next(1, 10)
                        Else
                            i = cyfra * cyfra2 - randomNum.Next(1, 10)
                        End If
                    Else
                        If Znak = 1 Then
                            i = cyfra2 * cyfra + randomNum.Next(1, 10)
                        Else
                            i = cyfra2 * cyfra - randomNum.Next(1, 10)
                        End If
                    End If
                    Dim czy_true As Boolean

                    If i = wynik Then
                        czy_true = True

                    End If
                    wynikowicz = i
                    Return i
                Else

                    Dim Znak As Integer = rand.Next(0, 2)
                    If Czy_runda_true = 0 Then
                        If Znak = 1 Then
                            ' Divides the first operand by a shifted second operand. Assigning to
                            ' the Integer i stores the rounded quotient as a whole number; for
                            ' example, 7 / (4 + 3) gives 1.
                            i = Math.Round(cyfra / (cyfra2 + randomNum.Next(1, 10)), 2)
                        Else
                            Dim dzielnik As Integer = cyfra2 - randomNum.Next(1, 10)
                            ' A zero divisor is avoided by drawing again with the same inputs.
                            If dzielnik = 0 Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra, cyfra2, PrawidlowyWynik, pierwszy)
                            i = Math.Round(cyfra / dzielnik, 2)
                        End If
                    Else
                        If Znak = 1 Then
                            i = Math.Round(cyfra2 / (cyfra + randomNum.Next(1, 10)), 2)
                        Else
                            Dim dzielnik As Integer = cyfra - randomNum.Next(1, 10)
                            If dzielnik = 0 Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra, cyfra2, PrawidlowyWynik, pierwszy)
                            i = Math.Round(cyfra2 / dzielnik, 2)
                        End If
                    End If
                    Dim czy_true As Boolean

                    If i = wynik Then
                        czy_true = True

                    End If
                    ' Unlike the other operations, a first division distractor can land on the
                    ' correct answer, so that case draws again.
                    If czy_true Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra, cyfra2, PrawidlowyWynik, pierwszy)
                    wynikowicz = i
                    Return i
                End If
                Else
                If rodzaj = 0 Then
                    Dim Znak As Integer = rand.Next(0, 2)
                    If Znak = 1 Then
                        x = cyfra + cyfra2 + randomNum.Next(1, 10)
                    Else
                        x = cyfra + cyfra2 - randomNum.Next(1, 10)
                    End If
                    Dim czy_true As Boolean

                    ' The second distractor must differ from both the correct answer and the first
                    ' distractor; on a match, the function calls itself for a fresh draw.
                    If x = wynik Or x = wynikowicz Then
                        czy_true = True
                    End If

                    If czy_true Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra, cyfra2, PrawidlowyWynik, pierwszy)
                    Return x
                ElseIf rodzaj = 1 Then
                    Dim Znak As Integer = rand.Next(0, 2)
                    If Znak = 1 Then
                        y = cyfra - cyfra2 + randomNum.Next(1, 10)
                    Else
                        y = cyfra - cyfra2 - randomNum.Next(1, 10)
                    End If
                    Dim czy_true As Boolean

                    If y = wynik Or y = wynikowicz Then
                        czy_true = True

                    End If
                    If czy_true Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra, cyfra2, PrawidlowyWynik, pierwszy)
                    Return y
                ElseIf rodzaj = 2 Then
                    Dim Znak As Integer = rand.Next(0, 2)
                    If Czy_runda_true = 0 Then
                        If Znak = 1 Then
                            i = cyfra * cyfra2 + randomNum.Next(1, 10)
                        Else
                            i = cyfra * cyfra2 - randomNum.Next(1, 10)
                        End If
                    Else
                        If Znak = 1 Then
                            i = cyfra2 * cyfra + randomNum.Next(1, 10)
                        Else
                            i = cyfra2 * cyfra - randomNum.Next(1, 10)
                        End If
                    End If
                    Dim czy_true As Boolean

                    If i = wynik Or i = wynikowicz Then
                        czy_true = True

                    End If
                    If czy_true Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra, cyfra2, PrawidlowyWynik, pierwszy)
                    Return i
                Else

                    Dim Znak As Integer = rand.Next(0, 2)
                    ' The original operands are kept because the branches below overwrite cyfra
                    ' and cyfra2, and a redraw has to start from the unshifted values.
                    Dim cyfra_pocz As Integer = cyfra
                    Dim cyfra2_pocz As Integer = cyfra2
                    If Czy_runda_true = 0 Then
                        If Znak = 1 Then
                            cyfra = cyfra + randomNum.Next(1, 10)
                            cyfra2 = cyfra2 + randomNum.Next(1, 10)

                            ' cyfra * cyfra2 / cyfra reduces to the shifted second operand; with 7
                            ' and 4 and offsets 2 and 5, it gives 9.
                            i = Math.Round(cyfra * cyfra2 / cyfra, 2)
                        Else
                            cyfra = cyfra - randomNum.Next(1, 10)
                            cyfra2 = cyfra2 - randomNum.Next(1, 10)

                            ' Subtracting can bring the first operand to zero, and then the
                            ' shifted second operand is used directly instead of dividing by zero.
                            i = If(cyfra = 0, cyfra2, Math.Round(cyfra * cyfra2 / cyfra, 2))
                        End If
                    Else
                        If Znak = 1 Then
                            cyfra = cyfra + randomNum.Next(1, 10)
                            cyfra2 = cyfra2 + randomNum.Next(1, 10)

                            ' This order reduces to the shifted first operand. Either value of
                            ' Znak here raises both operands; for example, 7 and 4 with offsets 1
                            ' and 1 give 8.
                            i = Math.Round(cyfra2 * cyfra / cyfra2, 2)
                        Else
                            cyfra = cyfra + randomNum.Next(1, 10)
                            cyfra2 = cyfra2 + randomNum.Next(1, 10)

                            i = Math.Round(cyfra2 * cyfra / cyfra2, 2)
                        End If
                    End If
                    Dim czy_true As Boolean

                    If i = wynik Or i = wynikowicz Then
                        czy_true = True

                    End If
                    ' On a collision with wynik or wynikowicz, the redraw starts again from the
                    ' saved operands.
                    If czy_true Then Return generujWynik(rodzaj, poziomTrudnosci, cyfra_pocz, cyfra2_pocz, PrawidlowyWynik, pierwszy)
                    Return i
                End If


            End If


        End Function
        Private Function wynik_return()

        End Function
        ''' <summary>
        ''' Disposes every control in the panel along with the font it used, except when that font
        ''' is the panel's own font, which the control may only be inheriting.
        ''' </summary>
        Private Sub zwolnij_odpowiedzi(ByVal _panel As Panel)
            ' Walks backwards because disposing a control removes it from the Controls collection,
            ' which would shift the indexes in a forward loop.
            For k As Integer = _panel.Controls.Count - 1 To 0 Step -1
                Dim kontrolka As Control = _panel.Controls(k)
                ' The font reference is read before Dispose so it can still be released after the
                ' control is gone.
                Dim czcionka As Font = kontrolka.Font
                kontrolka.Dispose()
                If czcionka IsNot _panel.Font Then czcionka.Dispose()
            Next
        End Sub

End Class
