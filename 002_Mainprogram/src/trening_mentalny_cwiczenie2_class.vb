''' <summary>
''' Builds one round of a "compare two expressions" exercise: it shows one arithmetic expression in
''' each of two labels and offers the answers "&gt;", "=" and "&lt;" as clickable labels in three
''' panels. generujIloscWierszy chooses the operation from the difficulty level and rolls whether
''' the second expression should equal, fall below or rise above the first. It draws operands
''' through dodawanieZwrotcyfr or mnozeniedzielenieZwrotcyfr and the divisor helpers, stores both
''' results in wynik and wynik1, and then calls dodaj_odpowiedz_doA, which wires the matching answer
''' to PB_prawda and the other two to PB_falsz. Above level 60 the operand helpers resize the
''' labels' current font family, so calling generator_fontow before the first round decides which
''' family is kept.
''' </summary>
Public Class trening_mentalny_cwiczenie2_class
    ''' <summary>
    ''' One generator is kept for the object's lifetime and serves every draw: operation, branch
    ''' roll, operands and chosen divisors.
    ''' </summary>
    Private randomNum As New Random
    ''' <summary>
    ''' Value of the first expression; division results are rounded to two decimals so they can be
    ''' compared with wynik1.
    ''' </summary>
    Private wynik As Double
    ''' <summary>
    ''' Value of the second expression, computed the same way as wynik; dodaj_odpowiedz_doA compares
    ''' the two to pick the correct answer.
    ''' </summary>
    Private wynik1 As Double
    ''' <summary>
    ''' Operation of the current round: 0 addition, 1 subtraction, 2 multiplication, 3 division; it
    ''' drives operand generation, the operator shown and how wynik and wynik1 are computed.
    ''' </summary>
    Private rodzaj_dzialania_kontroler As Integer
    Private _pfc As System.Drawing.Text.PrivateFontCollection = Nothing

    ''' <summary>
    ''' Label for the first expression; the same instance is reused every round and added to the
    ''' host panel only once.
    ''' </summary>
    Private panel_dzialania As New Label
    ''' <summary>
    ''' Label for the second expression, reused across rounds like panel_dzialania.
    ''' </summary>
    Private panel_dzialania2 As New Label
    ''' <summary>
    ''' Collects the font loaded from the data folder; Families(0) is read after each AddFontFile
    ''' call.
    ''' </summary>
    Private privateFonts As New System.Drawing.Text.PrivateFontCollection()
    Public szanse As Integer = 3
    ''' <summary>
    ''' Gives both expression labels the bundled sketch font at 50 points when the file exists in
    ''' the program's data folder, otherwise Arial at 30; one Font instance is shared by both
    ''' labels.
    ''' </summary>
    Public Sub generator_fontow()
        'wczytanie fonta z pliku
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf") Then
            privateFonts.AddFontFile(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf")
            Dim fonty As New Font(privateFonts.Families(0), 50)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        Else
            Dim fonty As New Font("Arial", 30)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        End If
    End Sub
    ''' <summary>
    ''' Produces one round: it attaches the expression labels, clears the three answer panels,
    ''' generates two expressions with a planned relation, writes their texts and values, and
    ''' rebuilds the answer labels; calling it again replaces the previous round.
    ''' </summary>
    Public Sub generujIloscWierszy(ByRef _panel As Panel, ByRef _panel1 As Panel, ByRef _panel_A As Panel, ByRef _panel_B As Panel, ByRef _panel_C As Panel, poziomTrudnosci As Integer)
        'wyswielenie dzialania w panelu, dodanie do panela
        If _panel.Controls.Contains(panel_dzialania) = False Then
            _panel.Controls.Add(panel_dzialania)
        End If

        If _panel1.Controls.Contains(panel_dzialania2) = False Then
            _panel1.Controls.Add(panel_dzialania2)
        End If
        'czyszczenie panela
        _panel_A.Controls.Clear()
        _panel_B.Controls.Clear()
        _panel_C.Controls.Clear()
        _panel_A.BackColor = Color.FromArgb(40, Color.Gray)
        _panel_B.BackColor = Color.FromArgb(40, Color.Gray)
        _panel_C.BackColor = Color.FromArgb(40, Color.Gray)
        Dim licznik As Integer = 0
        Dim cyfra, cyfra2, rangeMinValue As Integer
        Dim licznik1 As Integer = 0
        Dim cyfra3, cyfra4, rangeMinValue1 As Integer
        ' Both results are reset so no value from the previous round survives into the comparison.
        wynik = 0
        wynik1 = 0
        'losowanie rodzaju dzialania
        If poziomTrudnosci <= 100 Then
            rodzaj_dzialania_kontroler = randomNum.Next(0, 2)
        ElseIf poziomTrudnosci > 100 Then
            rodzaj_dzialania_kontroler = randomNum.Next(0, 4)
        End If

        ' rr runs from 0 to 100: 0 to 30 (31 values) builds a second expression equal to the
        ' first, 31 to 75 (45 values) one no larger, and 76 to 100 (25 values) one no smaller.
        Dim rr As Integer = randomNum.Next(0, 101)
        Select Case rr
            Case Is <= 30
                If rodzaj_dzialania_kontroler = 0 Then

                    ' rangeMinValue receives the level's upper bound through the helper's ByRef
                    ' maks parameter and limits the redraw of cyfra3 below.
                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    Dim suma As Integer = cyfra + cyfra2
                    ' cyfra3 is redrawn until it differs from both operands, so the second
                    ' expression is not a copy of the first or its mirror image.
                    If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                        Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                            cyfra3 = randomNum.Next(1, rangeMinValue)
                        Loop
                    End If
                    ' cyfra4 completes the same sum and can be negative; for example 3 + 5 with
                    ' cyfra3 = 9 gives cyfra4 = -1, shown as "9 + (-1)".
                    cyfra4 = suma - cyfra3
                ElseIf rodzaj_dzialania_kontroler = 1 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    Dim roznica As Integer = cyfra - cyfra2
                    If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                        Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                            cyfra3 = randomNum.Next(1, rangeMinValue)
                        Loop
                    End If
                    ' Subtracting the first difference from cyfra3 keeps cyfra3 - cyfra4 equal to
                    ' it; for example 7 - 2 = 5 with cyfra3 = 4 gives cyfra4 = -1, shown as "4 -
                    ' (-1)".
                    cyfra4 = cyfra3 - roznica
                ElseIf rodzaj_dzialania_kontroler = 2 Then

                    ' mnozeniedzielenieZwrotcyfr declares its parameters as (cyfra, cyfra3,
                    ' cyfra2), so this call's cyfra2 receives the value drawn as cyfra3 there, and
                    ' this call's cyfra3 receives the draw made for cyfra2.
                    Call mnozeniedzielenieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3)
                    Dim iloczyn As Integer = cyfra * cyfra2
                    ' A random proper divisor of the product becomes the first factor of the
                    ' second expression; for example 3 x 4 = 12, divisor 4, gives cyfra4 = 12 / 4
                    ' = 3 and "4 x 3".
                    cyfra3 = oddajrownymnozenia(cyfra, cyfra2)
                    ' The divisor divides the product exactly, so converting the quotient back to
                    ' Integer loses nothing.
                    cyfra4 = iloczyn / cyfra3

                ElseIf rodzaj_dzialania_kontroler = 3 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' A random common divisor of the two operands is used; 1 is always a
                    ' candidate.
                    Dim wspdzielnik As Integer = wspolnydzielnik(cyfra, cyfra2)
                    If wspdzielnik = 1 Then
                        ' When the common divisor is 1, both terms are scaled by the same factor,
                        ' so the ratio is kept; for example 6 ÷ 4 with wsp = 3 * 10 = 30 gives 180
                        ' ÷ 120, both 1.5.
                        Dim wsp As Integer = randomNum.Next(2, 10) * rangeMinValue
                        cyfra3 = cyfra * wsp
                        cyfra4 = cyfra2 * wsp
                    Else
                        ' Otherwise both terms are reduced by the common divisor, which divides
                        ' them exactly; for example 6 ÷ 4 with divisor 2 gives 3 ÷ 2.
                        cyfra3 = cyfra / wspdzielnik
                        cyfra4 = cyfra2 / wspdzielnik
                    End If
                End If
            Case 31 To 75
                If rodzaj_dzialania_kontroler = 0 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' The target sum is drawn below cyfra + cyfra2 and split into cyfra3 and
                    ' cyfra4 = dodawanie - cyfra3, so the second sum is smaller and the correct
                    ' answer is ">".
                    Dim dodawanie As Integer = randomNum.Next(1, cyfra + cyfra2)
                    cyfra3 = randomNum.Next(0, dodawanie)
                    cyfra4 = dodawanie - cyfra3
                ElseIf rodzaj_dzialania_kontroler = 1 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' The target difference is drawn from -rangeMinValue up to just below cyfra -
                    ' cyfra2; the lower bound always lies under the upper one, since cyfra2 is
                    ' below rangeMinValue.
                    Dim roznica As Integer = randomNum.Next(-1 * rangeMinValue, cyfra - cyfra2)
                    cyfra3 = randomNum.Next(1, (1) * rangeMinValue)
                    ' As above, cyfra3 - cyfra4 equals roznica, which is below the first
                    ' difference.
                    cyfra4 = cyfra3 - roznica

                ElseIf rodzaj_dzialania_kontroler = 2 Then

                    Call mnozeniedzielenieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3)
                    ' Operands start at 2 in mnozeniedzielenieZwrotcyfr, so this range is never
                    ' empty; a factor below cyfra makes the second product smaller than cyfra x
                    ' cyfra2.
                    Dim rand As Integer = randomNum.Next(1, cyfra)
                    Dim iloczyn As Integer = rand * cyfra2
                    cyfra3 = oddajrownymnozenia(rand, cyfra2)
                    cyfra4 = iloczyn / cyfra3
                ElseIf rodzaj_dzialania_kontroler = 3 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' The divisor is at least cyfra2 and the dividend below cyfra (or 1 when cyfra
                    ' is 1), so the second quotient does not exceed the first.
                    cyfra4 = randomNum.Next(cyfra2, (rangeMinValue + 1))
                    cyfra3 = randomNum.Next(1, cyfra)

                End If
            Case Is > 75

                If rodzaj_dzialania_kontroler = 0 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' The target sum is drawn from cyfra + cyfra2 + 1 up to 2 * rangeMinValue and
                    ' split in two, so the second sum is larger and the correct answer is "<".
                    Dim rand As Integer = randomNum.Next((cyfra + cyfra2) + 1, 2 * rangeMinValue + 1)
                    cyfra3 = randomNum.Next(1, rand)
                    cyfra4 = rand - cyfra3
                ElseIf rodzaj_dzialania_kontroler = 1 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' The second difference is drawn strictly above cyfra - cyfra2, and cyfra4 =
                    ' cyfra3 - rand turns it into the expression cyfra3 - cyfra4.
                    Dim rand As Integer = randomNum.Next((cyfra - cyfra2) + 1, rangeMinValue + 1)
                    cyfra3 = randomNum.Next(1, rangeMinValue)
                    cyfra4 = cyfra3 - rand  'generator roznicy dzialania 

                ElseIf rodzaj_dzialania_kontroler = 2 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' This call overwrites cyfra, cyfra2 and cyfra3 set by the previous one; only
                    ' the range values left by dodawanieZwrotcyfr stay.
                    Call mnozeniedzielenieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3)
                    ' The lower bound is inclusive and the upper exclusive, so the second product
                    ' is at least the first and below twice it; equality can occur.
                    Dim iloczyn As Integer = randomNum.Next((cyfra * cyfra2) + 0, (2 * cyfra * cyfra2))
                    ' Unlike oddajrownymnozenia, this takes a single number and picks one of its
                    ' divisors below itself; cyfra4 is the exact cofactor.
                    cyfra3 = oddajrownymnozenia2(iloczyn)
                    cyfra4 = iloczyn / cyfra3  'generator konca dzialania 

                ElseIf rodzaj_dzialania_kontroler = 3 Then

                    Call dodawanieZwrotcyfr(poziomTrudnosci, cyfra, cyfra2, cyfra3, cyfra4, rangeMinValue)
                    ' The divisor is drawn below cyfra2 (1 when cyfra2 is 1) and the dividend
                    ' above cyfra, so the second quotient is at least as large as the first.
                    cyfra4 = randomNum.Next(1, cyfra2)
                    cyfra3 = randomNum.Next(cyfra + 1, rangeMinValue + 1)

                End If
        End Select
        ' The operator text and wynik follow the operation number; the With blocks reset docking
        ' and alignment each round on the reused label.
        If rodzaj_dzialania_kontroler = 0 Then

            With panel_dzialania
                .Dock = DockStyle.Fill
                .Text = cyfra.ToString + " + " + cyfra2.ToString
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            wynik = cyfra + cyfra2
        ElseIf rodzaj_dzialania_kontroler = 1 Then

            With panel_dzialania
                .Dock = DockStyle.Fill
                .Text = cyfra.ToString + " - " + cyfra2.ToString
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            wynik = cyfra - cyfra2
        ElseIf rodzaj_dzialania_kontroler = 2 Then

            With panel_dzialania
                .Dock = DockStyle.Fill
                .Text = cyfra.ToString + " x " + cyfra2.ToString
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            wynik = cyfra * cyfra2
        ElseIf rodzaj_dzialania_kontroler = 3 Then

            With panel_dzialania
                .Dock = DockStyle.Fill
                .Text = cyfra.ToString + " ÷ " + cyfra2.ToString
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            ' Both operands are Integer, but / yields a Double; rounding to two places lets equal
            ' ratios compare as equal, for example 1/3 and 2/6 both give 0.33.
            wynik = Math.Round(cyfra / cyfra2, 2)
        End If

        'wyswielenie drugiego dzialania w panelu, dodanie do panela
        If rodzaj_dzialania_kontroler = 0 Then

            With panel_dzialania2
                .Dock = DockStyle.Fill
                'Suma
                If cyfra3 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") + " + cyfra4.ToString
                ElseIf cyfra4 < 0 Then
                    .Text = cyfra3.ToString + " + (" + cyfra4.ToString + ")"
                ElseIf cyfra3 < 0 And cyfra4 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") + (" + cyfra4.ToString + ")"
                Else
                    .Text = cyfra3.ToString + " + " + cyfra4.ToString
                End If
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            wynik1 = cyfra3 + cyfra4
        ElseIf rodzaj_dzialania_kontroler = 1 Then

            With panel_dzialania2
                .Dock = DockStyle.Fill
                If cyfra3 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") - " + cyfra4.ToString
                ElseIf cyfra4 < 0 Then
                    .Text = cyfra3.ToString + " - (" + cyfra4.ToString + ")"
                ElseIf cyfra3 < 0 And cyfra4 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") - (" + cyfra4.ToString + ")"
                Else
                    .Text = cyfra3.ToString + " - " + cyfra4.ToString
                End If
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            wynik1 = cyfra3 - cyfra4

        ElseIf rodzaj_dzialania_kontroler = 2 Then

            With panel_dzialania2
                .Dock = DockStyle.Fill
                If cyfra3 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") x " + cyfra4.ToString
                ElseIf cyfra4 < 0 Then
                    .Text = cyfra3.ToString + " x (" + cyfra4.ToString + ")"
                ElseIf cyfra3 < 0 And cyfra4 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") x (" + cyfra4.ToString + ")"
                Else
                    .Text = cyfra3.ToString + " x " + cyfra4.ToString
                End If
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            wynik1 = cyfra3 * cyfra4

        ElseIf rodzaj_dzialania_kontroler = 3 Then

            With panel_dzialania2
                .Dock = DockStyle.Fill
                If cyfra3 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") ÷ " + cyfra4.ToString
                ElseIf cyfra4 < 0 Then
                    .Text = cyfra3.ToString + " ÷ (" + cyfra4.ToString + ")"
                ElseIf cyfra3 < 0 And cyfra4 < 0 Then
                    .Text = "(" + cyfra3.ToString + ") ÷ (" + cyfra4.ToString + ")"
                Else
                    .Text = cyfra3.ToString + " ÷ " + cyfra4.ToString
                End If
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
            End With
            ' Rounded to two places like wynik, so the divisions built as equal give the same
            ' value.
            wynik1 = Math.Round(cyfra3 / cyfra4, 2)
        End If
        'dodaje  wartosci do paneli
        dodaj_odpowiedz_doA(_panel_A, _panel_B, _panel_C)
    End Sub
    ''' <summary>
    ''' Builds three answer labels and places them in a fixed layout: "&gt;" in _panel_A, "=" in
    ''' _panel_B and "&lt;" in _panel_C. The one matching the comparison of wynik with wynik1 is
    ''' named "prawda" and wired to PB_prawda; the others go to PB_falsz.
    ''' </summary>
    Private Sub dodaj_odpowiedz_doA(ByRef _panel_A As Panel, ByRef _panel_B As Panel, ByRef _panel_C As Panel)
        Dim rightWay As New Windows.Forms.Label
        Dim rightWay1 As New Windows.Forms.Label
        Dim rightWay2 As New Windows.Forms.Label
        'wczytanie fonta z pliku
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf") Then
            privateFonts.AddFontFile(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf")
            Dim fonty As New Font(privateFonts.Families(0), 29.75)
            rightWay.Font = fonty
            rightWay1.Font = fonty
            rightWay2.Font = fonty
        Else
            Dim fonty As New Font("Arial", 18)
            rightWay.Font = fonty
            rightWay1.Font = fonty
            rightWay2.Font = fonty
        End If

        ' Exactly one of the three branches places the correct symbol; for example wynik = 8 and
        ' wynik1 = 5 takes the ">" branch, so the label in _panel_A reports a correct answer.
        If wynik = wynik1 Then
            With rightWay
                .Dock = DockStyle.Fill
                .Name = "prawda"
                .Text = "="
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.Transparent
                .Visible = True
                .Cursor = Cursors.Hand
            End With
            _panel_B.Controls.Add(rightWay)
            AddHandler rightWay.Click, AddressOf PB_prawda
            AddHandler rightWay.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay.MouseLeave, AddressOf mouseleaveGlow
            With rightWay1
                .Dock = DockStyle.Fill
                .Text = ">"
                .BackColor = Color.Transparent
                .TextAlign = ContentAlignment.MiddleCenter
                .Visible = True
                .Cursor = Cursors.Hand
            End With
            _panel_A.Controls.Add(rightWay1)
            AddHandler rightWay1.Click, AddressOf PB_falsz
            AddHandler rightWay1.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay1.MouseLeave, AddressOf mouseleaveGlow
            With rightWay2 'wybranie falszu
                .Dock = DockStyle.Fill
                .BackColor = Color.Transparent
                .Text = "<"
                .TextAlign = ContentAlignment.MiddleCenter
                .Visible = True
            End With
            _panel_C.Controls.Add(rightWay2)
            AddHandler rightWay2.Click, AddressOf PB_falsz
            AddHandler rightWay2.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay2.MouseLeave, AddressOf mouseleaveGlow
        ElseIf wynik > wynik1 Then
            With rightWay
                .Dock = DockStyle.Fill
                .Name = "prawda"
                .Text = ">"
                .BackColor = Color.Transparent
                .Visible = True
                .TextAlign = ContentAlignment.MiddleCenter
                .Cursor = Cursors.Hand
            End With
            _panel_A.Controls.Add(rightWay)
            AddHandler rightWay.Click, AddressOf PB_prawda
            AddHandler rightWay.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay.MouseLeave, AddressOf mouseleaveGlow
            With rightWay1
                .Dock = DockStyle.Fill
                .Text = "="
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.Transparent
                .Visible = True
                .Cursor = Cursors.Hand
            End With
            _panel_B.Controls.Add(rightWay1)
            AddHandler rightWay1.Click, AddressOf PB_falsz
            AddHandler rightWay1.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay1.MouseLeave, AddressOf mouseleaveGlow
            With rightWay2 'wybranie falszu
                .Dock = DockStyle.Fill
                .BackColor = Color.Transparent
                .Text = "<"
                .Cursor = Cursors.Hand
                .TextAlign = ContentAlignment.MiddleCenter
                .Visible = True
            End With
            _panel_C.Controls.Add(rightWay2)
            AddHandler rightWay2.Click, AddressOf PB_falsz
            AddHandler rightWay2.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay2.MouseLeave, AddressOf mouseleaveGlow
        ElseIf wynik < wynik1 Then
            With rightWay
                .Dock = DockStyle.Fill
                .Name = "prawda"
                .Text = "<"
                .Cursor = Cursors.Hand
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.Transparent
                .Visible = True
            End With
            _panel_C.Controls.Add(rightWay)
            AddHandler rightWay.Click, AddressOf PB_prawda
            AddHandler rightWay.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay.MouseLeave, AddressOf mouseleaveGlow
            With rightWay1
                .Dock = DockStyle.Fill
                .Text = "="
                .Cursor = Cursors.Hand
                .TextAlign = ContentAlignment.MiddleCenter
                .BackColor = Color.Transparent
                .Visible = True
            End With
            _panel_B.Controls.Add(rightWay1)
            AddHandler rightWay1.Click, AddressOf PB_falsz
            AddHandler rightWay1.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay1.MouseLeave, AddressOf mouseleaveGlow
            With rightWay2 'wybranie falszu
                .Dock = DockStyle.Fill
                .BackColor = Color.Transparent
                .Text = ">"
                .Cursor = Cursors.Hand
                .TextAlign = ContentAlignment.MiddleCenter
                .Visible = True
            End With
            _panel_A.Controls.Add(rightWay2)
            AddHandler rightWay2.Click, AddressOf PB_falsz
            AddHandler rightWay2.MouseEnter, AddressOf mouseEnterGlow
            AddHandler rightWay2.MouseLeave, AddressOf mouseleaveGlow
        End If
    End Sub
    ''' <summary>
    ''' Marks the clicked label green and reports a correct answer to the first host form found
    ''' open, checked in the listed order; only that one form is notified.
    ''' </summary>
    Sub PB_prawda(sender As Object, e As EventArgs)
        DirectCast(sender, Label).BackColor = Color.Green
        ' The form names are used as default instances, so the call reaches the open instance of
        ' that form type.
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TreningMentalny_wiekszeMniejsze.Prawda()
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie4.Prawda()
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            dzien26.dzien26_zadanie4.Prawda()
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie4.Prawda()
        ElseIf Application.OpenForms.OfType(Of trening_mentalny_cwiczenie2).Any Then
            trening_mentalny_cwiczenie2.Prawda()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of PB_prawda for wrong answers: the label turns red and the first open host form in
    ''' the same order receives falsz.
    ''' </summary>
    Sub PB_falsz(sender As Object, e As EventArgs)
        DirectCast(sender, Label).BackColor = Color.Red
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TreningMentalny_wiekszeMniejsze.falsz()
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie4.falsz()
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            dzien26.dzien26_zadanie4.falsz()
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie4.falsz()
        ElseIf Application.OpenForms.OfType(Of trening_mentalny_cwiczenie2).Any Then
            trening_mentalny_cwiczenie2.falsz()
        End If
    End Sub
    ''' <summary>
    ''' Hover highlight for the answer labels.
    ''' </summary>
    Sub mouseEnterGlow(sender As Object, e As EventArgs)
        DirectCast(sender, Label).BackColor = Color.DarkGray
    End Sub
    ''' <summary>
    ''' Restores the panels' translucent gray; leaving a label after a click also replaces the green
    ''' or red set by the click handlers.
    ''' </summary>
    Sub mouseleaveGlow(sender As Object, e As EventArgs)
        DirectCast(sender, Label).BackColor = Color.FromArgb(40, Color.Gray)
    End Sub
    ''' <summary>
    ''' Returns a random divisor of cyfra1 * cyfra2 other than the product itself, always including
    ''' 1; for 3 and 4 the list is 1, 2, 3, 4, 6.
    ''' </summary>
    Private Function oddajrownymnozenia(cyfra1 As Integer, cyfra2 As Integer) As Integer
        Dim tablicadzielnikow As New List(Of Integer)
        tablicadzielnikow.Add(1)
        Dim liczba As Integer = cyfra1 * cyfra2
        ' The loop stops one below the product, so the product itself never becomes the first
        ' factor.
        For i As Integer = 2 To cyfra1 * cyfra2 - 1
            If liczba Mod i = 0 Then
                tablicadzielnikow.Add(i)
            End If
        Next
        Dim losowyDzielnik As Integer = randomNum.Next(0, tablicadzielnikow.Count)
        Return tablicadzielnikow(losowyDzielnik)

    End Function
    ''' <summary>
    ''' Returns a random divisor of cyfra1 below cyfra1 itself, with 1 always present; for 1 the
    ''' list holds only 1.
    ''' </summary>
    Private Function oddajrownymnozenia2(cyfra1 As Integer) As Integer
        Dim tablicadzielnikow As New List(Of Integer)
        tablicadzielnikow.Add(1)
        Dim liczba As Integer = cyfra1
        For i As Integer = 2 To cyfra1 - 1
            If liczba Mod i = 0 Then
                tablicadzielnikow.Add(i)
            End If
        Next
        Dim losowyDzielnik As Integer = randomNum.Next(0, tablicadzielnikow.Count)
        Return tablicadzielnikow(losowyDzielnik)

    End Function
    ''' <summary>
    ''' Draws the first two operands (kept distinct) and a third value by difficulty band, and
    ''' returns the band's exclusive upper bound through maks; cyfra4 is left as passed in.
    ''' </summary>
    Public Sub dodawanieZwrotcyfr(ByRef poziomTrudnosci As Integer, ByRef cyfra As Integer, ByRef cyfra2 As Integer, ByRef cyfra3 As Integer, ByRef cyfra4 As Integer, ByRef maks As Integer)
        ' Random.Next excludes its upper bound, so this band gives operands 1 to 9 and maks 10.
        If poziomTrudnosci <= 40 Then
            cyfra = randomNum.Next(1, 10)
            cyfra2 = randomNum.Next(1, 10)
            If cyfra2 = cyfra Then
                Do While cyfra2 = cyfra
                    cyfra2 = randomNum.Next(1, 10)
                Loop
            End If
            cyfra3 = randomNum.Next(1, 10)
            maks = 10
        ElseIf poziomTrudnosci > 40 And poziomTrudnosci <= 60 Then
            cyfra = randomNum.Next(1, 100)
            cyfra2 = randomNum.Next(1, 10)
            If cyfra2 = cyfra Then
                Do While cyfra2 = cyfra
                    cyfra2 = randomNum.Next(1, 10)
                Loop
            End If
            cyfra3 = randomNum.Next(1, 100)
            maks = 100
        ElseIf poziomTrudnosci > 60 And poziomTrudnosci <= 100 Then
            cyfra = randomNum.Next(1, 100)
            cyfra2 = randomNum.Next(1, 100)
            If cyfra2 = cyfra Then
                Do While cyfra2 = cyfra
                    cyfra2 = randomNum.Next(1, 100)
                Loop
            End If
            cyfra3 = randomNum.Next(1, 100)
            maks = 100
            ' From level 61 the panels keep their font's family, at 40 points.
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 40)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        ElseIf poziomTrudnosci > 100 And poziomTrudnosci <= 150 Then
            cyfra = randomNum.Next(1, 1000)
            cyfra2 = randomNum.Next(1, 100)
            If cyfra2 = cyfra Then
                Do While cyfra2 = cyfra
                    cyfra2 = randomNum.Next(1, 100)
                Loop
            End If
            cyfra3 = randomNum.Next(1, 1000)
            maks = 1000
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 40)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        ElseIf poziomTrudnosci > 150 And poziomTrudnosci <= 200 Then

            cyfra = randomNum.Next(1, 1000)
            cyfra2 = randomNum.Next(1, 1000)
            If cyfra2 = cyfra Then
                Do While cyfra2 = cyfra
                    cyfra2 = randomNum.Next(1, 1000)
                Loop
            End If
            cyfra3 = randomNum.Next(1, 1000)
            maks = 1000
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 32)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        Else
            cyfra = randomNum.Next(1, 10000)
            cyfra2 = randomNum.Next(1, 10000)
            If cyfra2 = cyfra Then
                Do While cyfra2 = cyfra
                    cyfra2 = randomNum.Next(1, 10000)
                Loop
            End If
            cyfra3 = randomNum.Next(1, 10000)
            maks = 10000
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 32)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        End If


    End Sub
    ''' <summary>
    ''' Draws operands for multiplication by difficulty band; cyfra starts at 2 so callers can use
    ''' it as an exclusive upper bound above 1, and cyfra3 is redrawn until it differs from both
    ''' other values.
    ''' </summary>
    Public Sub mnozeniedzielenieZwrotcyfr(ByRef poziomTrudnosci As Integer, ByRef cyfra As Integer, ByRef cyfra3 As Integer, ByRef cyfra2 As Integer)
        If poziomTrudnosci <= 40 Then
            cyfra = randomNum.Next(2, 10)
            cyfra2 = randomNum.Next(1, 10)
            ' The third value may reach the band's limit (10 here), one more than the other draws.
            cyfra3 = randomNum.Next(1, 11)
            If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                    cyfra3 = randomNum.Next(1, 11)
                Loop
            End If
        ElseIf poziomTrudnosci > 40 And poziomTrudnosci <= 60 Then

            cyfra = randomNum.Next(2, 100)
            cyfra2 = randomNum.Next(1, 10)
            cyfra3 = randomNum.Next(1, 101)
            If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                    cyfra3 = randomNum.Next(1, 101)
                Loop
            End If
        ElseIf poziomTrudnosci > 60 And poziomTrudnosci <= 100 Then
            cyfra = randomNum.Next(2, 100)
            cyfra2 = randomNum.Next(1, 100)
            cyfra3 = randomNum.Next(1, 101)
            If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                    cyfra3 = randomNum.Next(1, 101)
                Loop
            End If
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 40)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        ElseIf poziomTrudnosci > 100 And poziomTrudnosci <= 150 Then
            cyfra = randomNum.Next(2, 1000)
            cyfra2 = randomNum.Next(1, 100)
            cyfra3 = randomNum.Next(1, 1001)
            If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                    cyfra3 = randomNum.Next(1, 1001)
                Loop
            End If
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 40)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        ElseIf poziomTrudnosci > 150 And poziomTrudnosci <= 200 Then
            cyfra = randomNum.Next(2, 1000)
            cyfra2 = randomNum.Next(1, 1000)
            cyfra3 = randomNum.Next(1, 1001)
            If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                    cyfra3 = randomNum.Next(1, 1001)
                Loop
            End If
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 32)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        Else
            cyfra = randomNum.Next(2, 10000)
            cyfra2 = randomNum.Next(1, 10000)
            cyfra3 = randomNum.Next(1, 10001)
            If cyfra3 = cyfra Or cyfra3 = cyfra2 Then
                Do Until cyfra3 <> cyfra And cyfra3 <> cyfra2
                    cyfra3 = randomNum.Next(1, 10001)
                Loop
            End If
            Dim fonty As New Font(panel_dzialania.Font.FontFamily, 32)
            panel_dzialania.Font = fonty
            panel_dzialania2.Font = fonty
        End If
    End Sub
    ''' <summary>
    ''' Returns a random common divisor of two numbers by listing each one's divisors (including the
    ''' number itself when it is above 2) and keeping the values present in both lists.
    ''' </summary>
    Private Function wspolnydzielnik(cyfra1 As Integer, cyfra2 As Integer) As Integer
        Dim losowyDzielnik As Integer
        Dim tablicadzielnikow As New List(Of Integer)
        Dim tablicadzielnikow2 As New List(Of Integer)
        Dim tablicadzielnikow3 As New List(Of Integer)
        tablicadzielnikow.Add(1)
        tablicadzielnikow2.Add(1)
        If cyfra1 > 2 Then
            For i As Integer = 2 To cyfra1
                If cyfra1 Mod i = 0 Then
                    tablicadzielnikow.Add(i)
                End If
            Next
        End If
        If cyfra2 > 2 Then
            For i As Integer = 2 To cyfra2
                If cyfra2 Mod i = 0 Then
                    tablicadzielnikow2.Add(i)
                End If
            Next
        End If
        ' The three branches only swap which list drives the outer loop; each yields the same
        ' common divisors, for example 12 and 18 give 1, 2, 3, 6.
        If tablicadzielnikow.Count > tablicadzielnikow2.Count Then
            For i As Integer = 0 To tablicadzielnikow.Count - 1
                For j As Integer = 0 To tablicadzielnikow2.Count - 1
                    If tablicadzielnikow(i) = tablicadzielnikow2(j) Then
                        tablicadzielnikow3.Add(tablicadzielnikow(i))
                    End If
                Next
            Next
        ElseIf tablicadzielnikow.Count < tablicadzielnikow2.Count Then
            For i As Integer = 0 To tablicadzielnikow2.Count - 1
                For j As Integer = 0 To tablicadzielnikow.Count - 1
                    If tablicadzielnikow2(i) = tablicadzielnikow(j) Then
                        tablicadzielnikow3.Add(tablicadzielnikow2(i))
                    End If
                Next
            Next
        Else
            For i As Integer = 0 To tablicadzielnikow2.Count - 1
                For j As Integer = 0 To tablicadzielnikow.Count - 1
                    If tablicadzielnikow2(i) = tablicadzielnikow(j) Then
                        tablicadzielnikow3.Add(tablicadzielnikow2(i))
                    End If
                Next
            Next
        End If
        ' Both lists start with 1, so the common list is never empty and the index draw always has
        ' a value to return.
        losowyDzielnik = tablicadzielnikow3(randomNum.Next(0, tablicadzielnikow3.Count))
        Return losowyDzielnik

    End Function
End Class
