Imports Main_program

''' <summary>
''' Work with text (PracaZTekstem's exercises): the word lists that Zasoby builds from the shipped
''' word files in data\pliki txt\slowa, and the scoring of the letter-pair search through
''' PzT_wyszukiwanieprzedrostkow_Class. Runs with the test runner copied into bin, so that
''' My.Application.Info.DirectoryPath is the program's folder.
''' </summary>
Public Class WorkWithTextTests
    Private ReadOnly katalogSlow As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "pliki txt", "slowa")

    Private Shared Function Lista(z As Zasoby, nazwa As String) As List(Of String)
        Return DirectCast(GetType(Zasoby).GetField(nazwa).GetValue(z), List(Of String))
    End Function

    <Fact>
    Public Sub EachLengthListHoldsDistinctWordsOfThatLength()
        For n = 3 To 20
            Dim z As New Zasoby
            CallByName(z, "GenerujLista" & n & "Literowa", CallType.Method)
            Dim slowa = Lista(z, "lista_" & n & "literowa")
            ' The exercises draw several different words from every list (DopasowanieSlowZdan_Class
            ' loops until a word differs from the previous one).
            Assert.True(slowa.Count >= 10, n & "-letter list has " & slowa.Count & " words")
            Assert.All(slowa, Sub(s) Assert.Equal(n, s.Length))
            Assert.Equal(slowa.Count, slowa.Distinct().Count())
            Assert.Equal(File.ReadAllLines(Path.Combine(katalogSlow, n & "literowe.txt")).Count(Function(l) l.Trim() <> ""), slowa.Count)
        Next
    End Sub

    ''' <summary>
    ''' Lays out a page of the letter-pair search at level 2 on a passage where the only pair that
    ''' two words of five or more letters share is "am", so the labels to find are known.
    ''' </summary>
    Private Shared Function Strona(cw As PzT_wyszukiwanieprzedrostkow_Class, szukane As Label, ile As Label) As List(Of Label)
        cw.listaTekstow.Clear()
        cw.listaTekstow.Add("lampa ramka butik nuty")
        cw.WybierzIpodzielTekst(2)
        Dim panel As New Panel With {.Width = 600, .Height = 300}
        cw.kreatorStrony(panel, szukane, ile)
        Return panel.Controls.OfType(Of Label)().Where(Function(l) l.Text <> "").ToList()
    End Function

    <Fact>
    Public Sub LetterPairHitsPayTheLevelOverTheMatchesLeft()
        Dim cw As New PzT_wyszukiwanieprzedrostkow_Class
        Dim szukane As New Label, ile As New Label
        Dim etykiety = Strona(cw, szukane, ile)
        Assert.Equal("am", szukane.Text)
        Assert.Equal("2", ile.Text)
        Dim trafienia = etykiety.Where(Function(l) l.Text.Contains("am")).ToList()
        Assert.Equal({"lampa", "ramka"}, trafienia.Select(Function(l) l.Text))

        ' Level 2: the first of two matches pays 2 / 2, the last one 2 / 1.
        cw.Label_prawda(trafienia(0), EventArgs.Empty)
        Assert.Equal(1.0, cw.punkty, 6)
        Assert.False(trafienia(0).Enabled)
        ' A miss costs the level over the matches left, 2 / 1, only while the score stays above 0.
        Dim pudlo = etykiety.First(Function(l) l.Text = "butik")
        cw.Label_falsz(pudlo, EventArgs.Empty)
        Assert.Equal(1.0, cw.punkty, 6)
        Assert.Equal(Color.Tomato, pudlo.BackColor)
        cw.Label_prawda(trafienia(1), EventArgs.Empty)
        Assert.Equal(3.0, cw.punkty, 6)
        cw.Label_falsz(pudlo, EventArgs.Empty)
        Assert.Equal(3.0, cw.punkty, 6)
    End Sub

    ''' <summary>
    ''' Word-picture round (slowo_obrazek_Class) with two names shown (seria 11 to 20): clicking a
    ''' found picture again neither scores nor counts as one of the round's clicks.
    ''' </summary>
    <Fact>
    Public Sub WordPictureFoundPictureClickedAgainScoresOnce()
        Dim cw As New slowo_obrazek_Class
        Dim p = Enumerable.Range(0, 9).Select(Function(i) New PictureBox).ToArray()
        cw.generuj(New Label, p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), p(8))
        cw.zaczynamyLosowanie(p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), p(8))
        cw.LosujIWyswietlSlowo(New Label, 1, 15)
        Dim prywatne = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim wylosowany = DirectCast(GetType(slowo_obrazek_Class).GetField("wylosowany", prywatne).GetValue(cw), List(Of Integer))
        Assert.Equal(2, wylosowany.Distinct().Count())
        Dim klik = GetType(slowo_obrazek_Class).GetMethod("_pc" & (wylosowany(0) + 1) & "_click")
        klik.Invoke(cw, {p(wylosowany(0)), EventArgs.Empty})
        klik.Invoke(cw, {p(wylosowany(0)), EventArgs.Empty})
        Assert.Equal(1, cw.punkty)
        Assert.Equal(1, GetType(slowo_obrazek_Class).GetField("pkt", prywatne).GetValue(cw))
    End Sub

    ''' <summary>
    ''' Reversed-word board (cwiczenie9_pracaztekstem_Class), 3 x 3: once the last true tile is
    ''' found the round is over, so a click on another tile before the next board changes nothing.
    ''' </summary>
    <Fact>
    Public Sub ReversedWordsClickAfterTheLastMatchChangesNothing()
        Dim cw As New cwiczenie9_pracaztekstem_Class
        Dim plansza As New Panel
        Dim rodzic As New Panel With {.Width = 800, .Height = 600}
        rodzic.Controls.Add(plansza)
        Dim pkt As New Label, zostalo As New Label
        cw.WygenerujPlansze(plansza, 3, 3, pkt, 5, zostalo)
        Dim kafelki = plansza.Controls.OfType(Of Panel)().ToList()
        Dim prawdziwe = kafelki.Where(Function(k) k.Name = "prawda").ToList()
        Assert.Equal(3, prawdziwe.Count)
        For Each k In prawdziwe
            cw.Label_click(k.Controls(0), EventArgs.Empty)
        Next
        Assert.Equal(3, cw.punkty)
        Assert.Equal("0", zostalo.Text)
        cw.Label_click(kafelki.First(Function(k) k.Name = "falsz").Controls(0), EventArgs.Empty)
        Assert.Equal(3, cw.punkty)
        Assert.Equal("0", zostalo.Text)
    End Sub

    Private Shared Function Teksty(c As Control) As IEnumerable(Of String)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) If(TypeOf k Is Label, {k.Text}, Teksty(k)))
    End Function

    ''' <summary>
    ''' The field-of-view row builders with rodzaj 2 (words), on a panel one row tall: the row
    ''' shows a word on each side, at level 5 a 3-letter one.
    ''' </summary>
    <Fact>
    Public Sub FieldOfViewWordRowsHoldWords()
        For Each generator As Object In {New poszerzaniePolaWidzenia_cwiczenie1_class1, New poszerzaniePolaWidzenia_cwiczenie1_class2, New poszerzaniePolaWidzenia_cwiczenie1_class4}
            Dim panel As New Panel With {.Width = 600, .Height = 30}
            Dim rodzic As New Panel With {.Width = 800, .Height = 600}
            rodzic.Controls.Add(panel)
            If TypeOf generator Is poszerzaniePolaWidzenia_cwiczenie1_class4 Then
                generator.generujIloscWierszy(panel, 30, 2, 5, 0, panel)
            Else
                generator.generujIloscWierszy(panel, 30, 2, 5)
            End If
            Dim slowa = Teksty(panel).Where(Function(t) t <> "•").ToList()
            Assert.True(slowa.Count >= 2, generator.GetType().Name)
            Assert.All(slowa, Sub(t) Assert.Equal(3, t.Length))
        Next
    End Sub

    ''' <summary>
    ''' Extended words (roszerzone_slowa) on a panel of 9 rows: a round of 8 answers ended with
    ''' Enter passes at the button's mark, half of them, so 4 right answers raise the level.
    ''' </summary>
    <Fact>
    Public Sub ExtendedWordsRoundEndedWithEnterPassesAtHalf()
        Dim prywatne = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim myProject As Type = GetType(Zasoby).Assembly.GetType("Main_program.My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(Nothing)
        Dim okno As roszerzone_slowa = forms.roszerzone_slowa
        okno.Show()
        okno.Panel3_nieRes.Height = 300
        GetType(roszerzone_slowa).GetMethod("Rozpocznij", prywatne).Invoke(okno, {1})
        GetType(roszerzone_slowa).GetMethod("Timer2_Tick", prywatne).Invoke(okno, {Nothing, EventArgs.Empty})
        Dim slowa As Rozszerzone_slowa_class = GetType(roszerzone_slowa).GetField("Rozszerzone_slowa_class", prywatne).GetValue(okno)
        Dim zaslonka As Object = GetType(roszerzone_slowa).GetField("rozszerzone_slowa_zaslonka_class", prywatne).GetValue(okno)
        Dim pole As TextBox = zaslonka.GetType().GetField("T", prywatne).GetValue(zaslonka)
        Dim enter As Reflection.MethodInfo = zaslonka.GetType().GetMethod("T_TextChanged", prywatne)
        For wiersz = 0 To 7
            enter.Invoke(zaslonka, {pole, New KeyEventArgs(Keys.Enter)})
            pole.Text = If(wiersz < 4, slowa.slowoL(wiersz) & " " & slowa.slowoR(wiersz), "-")
            enter.Invoke(zaslonka, {pole, New KeyEventArgs(Keys.Enter)})
        Next
        enter.Invoke(zaslonka, {pole, New KeyEventArgs(Keys.Enter)})
        Assert.Equal(2, CInt(GetType(roszerzone_slowa).GetField("poziom", prywatne).GetValue(okno)))
        okno.Timer2.Stop()
        okno.Close()
    End Sub
End Class
