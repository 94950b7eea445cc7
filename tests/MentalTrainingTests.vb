Imports Main_program

''' <summary>
''' Mental training (Trening_mentalny_2's exercises): the rules of the arithmetic, the comparison
''' and the arrows exercises, through the program's own logic classes.
''' </summary>
Public Class MentalTrainingTests

    Private Shared Function TekstPanelu(pan As Panel) As String
        Return pan.Controls(0).Text
    End Function

    Private Shared Function Prawidlowy(ParamArray panele() As Panel) As Label
        Return panele.Select(Function(p) DirectCast(p.Controls(0), Label)).Single(Function(l) l.Name = "prawda")
    End Function

    ''' <summary>
    ''' Evaluates "a + b" or "a - b", with negative operands written in brackets.
    ''' </summary>
    Private Shared Function Wartosc(dzialanie As String) As Double
        Dim czesci = dzialanie.Replace("(", "").Replace(")", "").Split(" "c)
        Dim a = CDbl(czesci(0)), b = CDbl(czesci(2))
        Select Case czesci(1)
            Case "+" : Return a + b
            Case "-" : Return a - b
            Case "x" : Return a * b
            Case Else : Return Math.Round(a / b, 2)
        End Select
    End Function

    <Fact>
    Public Sub ArithmeticShowsOneRightAndTwoWrongAnswers()
        Dim cw As New Trening_mentalny_cwiczeni1_class
        Dim dzialanie As New Panel, a As New Panel, b As New Panel, c As New Panel
        For i = 1 To 50
            ' Up to difficulty 80 only + and - are drawn, with single digits up to 50.
            cw.generujIloscWierszy(dzialanie, a, b, c, 30)
            Dim tekst = TekstPanelu(dzialanie)
            Assert.Matches("^[1-9] [+-] [1-9]$", tekst)
            Dim dobra = Prawidlowy(a, b, c)
            Assert.Equal(Wartosc(tekst), CDbl(dobra.Text))
            ' Each wrong tile is off by 1 to 9.
            For Each zla In {a, b, c}.Select(Function(p) p.Controls(0)).Where(Function(l) l.Name <> "prawda")
                Assert.InRange(Math.Abs(CDbl(zla.Text) - CDbl(dobra.Text)), 1, 9)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ComparisonMarksTheTrueSign()
        Dim cw As New trening_mentalny_cwiczenie2_class
        Dim d1 As New Panel, d2 As New Panel, a As New Panel, b As New Panel, c As New Panel
        ' Difficulty 30 draws + and -, 150 all four operations and the larger fonts.
        For Each trudnosc In {30, 150}
            For i = 1 To 30
                cw.generujIloscWierszy(d1, d2, a, b, c, trudnosc)
                Dim lewa = Wartosc(TekstPanelu(d1)), prawa = Wartosc(TekstPanelu(d2))
                Dim znak = If(lewa > prawa, ">", If(lewa = prawa, "=", "<"))
                Assert.Equal(znak, Prawidlowy(a, b, c).Text)
            Next
        Next
    End Sub

    Private Shared Sub Ustaw(obj As Object, pole As String, wartosc As Object)
        obj.GetType().GetField(pole, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(obj, wartosc)
    End Sub

    ''' <summary>
    ''' Each answer starts the class's 400 ms timer for the next board; it is stopped so that no
    ''' later message loop builds a board without a panel.
    ''' </summary>
    Private Shared Sub Zatrzymaj(s As strzalki_Class)
        DirectCast(s.GetType().GetProperty("Timer1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(s), Timer).Stop()
    End Sub

    ''' <summary>
    ''' The board is set up as after its reveal: the odd arrow points left (code 0), level 2.
    ''' </summary>
    Private Shared Function Plansza(punkty As Double) As strzalki_Class
        Dim s As New strzalki_Class
        Ustaw(s, "wybranaopcja", 0)
        Ustaw(s, "blokada", True)
        Ustaw(s, "labelpubliczny", New Label)
        Ustaw(s, "wybranypanel", New Panel)
        s.aktualnylewl = 2
        s.punkty = punkty
        Return s
    End Function

    <Fact>
    Public Sub ArrowsWrongPickCostsAThirdOfTheLevelButNeverGoesBelowZero()
        Dim s = Plansza(1)
        s.strzalkaorawo(New Panel)
        Assert.Equal(0.4, s.punkty, 6)
        ' 0.4 - 0.6 would be negative, so the deduction is skipped.
        s.strzalkagora(New Panel)
        Assert.Equal(0.4, s.punkty, 6)
        Assert.Equal(0, s.do10razysztuka)
        Zatrzymaj(s)
    End Sub

    <Fact>
    Public Sub ArrowsRightPicksGrowAndTheTenthRaisesTheLevel()
        Dim s = Plansza(0)
        For i = 1 To 10
            ' Each answer is on a new board, revealed again.
            Ustaw(s, "blokada", True)
            s.strzalkaLewo(New Panel)
        Next
        ' (1 + 2 + ... + 10) / 5 x level 2 = 22.
        Assert.Equal(22, s.punkty, 6)
        Assert.Equal(3, s.aktualnylewl)
        Assert.Equal(0, s.do10razysztuka)
        ' A disabled arrow panel takes no answer.
        Ustaw(s, "blokada", True)
        Dim wylaczony As New Panel With {.Enabled = False}
        s.strzalkadol(wylaczony)
        Assert.Equal(22, s.punkty, 6)
        Zatrzymaj(s)
    End Sub

    <Fact>
    Public Sub ArrowsSecondPickBeforeTheNextBoardIsNotScored()
        Dim s = Plansza(0)
        s.strzalkaLewo(New Panel)
        s.strzalkaLewo(New Panel)
        ' Only the first pick counts: 1 / 5 x level 2.
        Assert.Equal(0.4, s.punkty, 6)
        Assert.Equal(1, s.do10razysztuka)
        Zatrzymaj(s)
    End Sub

    <Fact>
    Public Sub ArithmeticTilesShowThreeDifferentValues()
        Dim cw As New Trening_mentalny_cwiczeni1_class
        Dim dzialanie As New Panel, a As New Panel, b As New Panel, c As New Panel
        ' 30 draws + and -, 150 also x and the division.
        For Each trudnosc In {30, 150}
            For i = 1 To 300
                cw.generujIloscWierszy(dzialanie, a, b, c, trudnosc)
                Dim teksty = {a, b, c}.Select(Function(p) p.Controls(0).Text).ToList()
                Assert.Equal(3, teksty.Distinct().Count())
            Next
        Next
    End Sub

    ''' <summary>
    ''' The kind-of-operation exercise shows "a [?] b = c"; label 1 stands for x, 2 for +, 3 for -
    ''' and 4 for the division. Every label marked right must give c.
    ''' </summary>
    <Fact>
    Public Sub MathKindsMarksOnlySignsThatGiveTheResult()
        Dim zad As New zadanie11_TM
        Dim odp1 As New Label, odp2 As New Label, odp3 As New Label
        Dim znaki = {New Label, New Label, New Label, New Label}
        For i = 1 To 600
            zad.generujIloscWierszy(odp1, odp2, odp3, 30, znaki(0), znaki(1), znaki(2), znaki(3))
            Dim x = CDbl(odp1.Text), y = CDbl(odp3.Text.Split("="c)(0)), wynik = CDbl(odp3.Text.Split("="c)(1))
            Dim wyniki = {x * y, x + y, x - y, x / y}
            For k = 0 To 3
                If znaki(k).Name = "prawda" Then Assert.Equal(wynik, wyniki(k))
            Next
        Next
    End Sub

    <Fact>
    Public Sub ColoursGameStartedAgainChecksTheNewSequenceFromItsFirstSquare()
        Dim gra As New gra_w_kolory_Class
        gra.start(New Label, New Label, 1)
        gra.sprawdzLiczbe(gra.losowaLista(0), New Label, New Label)
        gra.start(New Label, New Label, 1)
        ' The new sequence's first square is right: no chance is lost.
        gra.sprawdzLiczbe(gra.losowaLista(0), New Label, New Label)
        Assert.Equal(3, gra.zycia)
    End Sub
End Class
