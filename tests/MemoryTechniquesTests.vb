Imports Main_program

''' <summary>
''' Memory techniques (part 002, Techniki_pamieciowe2's exercises): the words typed for the numbers
''' 0-99 and the names typed for the cards go to the database and come back, and the number-memory
''' exercise scores its answers through Zapamietywanie_liczb_Class. The database tests use the SQL
''' Server stand-in at 127.0.0.1:14330 (the program's own connection string) under a test user id.
''' </summary>
Public Class MemoryTechniquesTests
    Private Const TestowyUzytkownik As Integer = 909

    Private Shared Sub ZalogujTestowego()
        Main_program.My.MyProject.Forms.Forma_podstawowa.id_uzytkownika = TestowyUzytkownik
    End Sub

    <Fact>
    Public Sub NumberWordsAreSavedAndReadBack()
        ZalogujTestowego()
        Dim zapis As New Szybkosc_czytania_class
        zapis.Create_tydzien("Cyfry_slowa")
        zapis.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_7", "KOT")
        zapis.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_99", "PAPA")

        Dim slowa As New List(Of String)
        Call New Szybkosc_czytania_class().aktualizacjaSlow(slowa)

        Assert.Equal(100, slowa.Count)
        Assert.Equal("KOT", slowa(7))
        Assert.Equal("PAPA", slowa(99))
    End Sub

    <Fact>
    Public Sub CardNamesAreSavedAndReadBackPerSuit()
        ZalogujTestowego()
        Dim zapis As New Szybkosc_czytania_class
        For Each kolor As String In {"karty_serca", "karty_wino", "karty_dzwonki", "karty_zyro"}
            zapis.Create_tydzien(kolor)
        Next
        zapis.aktualizacjaKart("karty_serca", "S_As", "ADAM")
        zapis.aktualizacjaKart("karty_zyro", "S_K", "KRÓL ŻYRO")
        zapis.aktualizacjaKart("karty_wino", "S_10", "")

        Dim serca As New List(Of String), wino As New List(Of String), dzwonki As New List(Of String), zyro As New List(Of String)
        Call New Szybkosc_czytania_class().aktualizacjaKart(serca, wino, dzwonki, zyro)

        Assert.Equal(13, serca.Count)
        Assert.Equal(13, zyro.Count)
        Assert.Equal("ADAM", serca(0))
        Assert.Equal("KRÓL ŻYRO", zyro(12))
        Assert.Equal("", wino(9))
    End Sub

    ''' <summary>
    ''' A result saved while the section is open shows as its row's last date when the section is
    ''' refreshed, as the exercises' back buttons do; row 11 (neuron) stands for rows 10 and 11.
    ''' </summary>
    <Fact>
    Public Sub SectionRefreshShowsTheDateOfANewResult()
        ZalogujTestowego()
        Main_program.My.MyProject.Forms.Forma_podstawowa.data = Today
        Dim sekcja As New Techniki_pamieciowe2
        Call New Wykresy_postepu_Class().na_exicie(5, Date.MinValue, "Techniki_pamieciowe_cwiczenie11", 1)
        sekcja.Refresh_form()
        Assert.Equal(Today.ToString("dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture), sekcja.Label33.Text)
    End Sub

    ''' <summary>
    ''' Level 1 draws 12 numbers; the test asks for them from the second one on. A right pick adds 3,
    ''' a wrong one takes 1 but never below 0.
    ''' </summary>
    <Fact>
    Public Sub NumberMemoryScoresRightAndWrongPicks()
        Dim slowa = Main_program.My.MyProject.Forms.Zapamietywanie_liczb.cyfry_slowa
        slowa.Clear()
        For i As Integer = 0 To 99
            slowa.Add("SLOWO" & i)
        Next
        Dim p = Enumerable.Range(0, 7).Select(Function(i) New Panel).ToArray()
        Dim l = Enumerable.Range(0, 7).Select(Function(i) New Label).ToArray()
        Dim kafle = Enumerable.Range(0, 20).Select(Function(i) New Label With {.Text = i.ToString}).ToArray()
        Dim nazwa As New Label, punkty As New Label
        Dim gra As New Zapamietywanie_liczb_Class

        gra.przygotujLiczby(nazwa, 1, p(0), p(1), p(2), p(3), p(4), p(5), p(6), l(0), l(1), l(2), l(3), l(4), l(5), l(6))
        Assert.Equal("SLOWO" & l(3).Text, nazwa.Text)
        Dim drugi As String = l(4).Text, trzeci As String = l(5).Text
        gra.przygotujPanel(kafle(0), kafle(1), kafle(2), kafle(3), kafle(4), kafle(5), kafle(6), kafle(7), kafle(8), kafle(9), kafle(10), kafle(11), kafle(12), kafle(13), kafle(14), kafle(15), kafle(16), kafle(17), kafle(18), kafle(19))
        gra.StartTestu(punkty, kafle(0), kafle(1), kafle(2), kafle(3), kafle(4), kafle(5), kafle(6), kafle(7), kafle(8), kafle(9))

        Dim zly As New Label With {.Text = If(drugi = "100", "99", "100")}
        gra.labelClick(zly, Nothing)
        Assert.Equal(0, gra.punkty)
        Assert.Equal(Color.Tomato, zly.BackColor)

        gra.labelClick(New Label With {.Text = drugi}, Nothing)
        Assert.Equal(3, gra.punkty)
        Assert.Equal("3", punkty.Text)
        Assert.Equal(drugi, l(3).Text)

        gra.labelClick(New Label With {.Text = If(trzeci = "100", "99", "100")}, Nothing)
        Assert.Equal(2, gra.punkty)
        gra.labelClick(New Label With {.Text = trzeci}, Nothing)
        Assert.Equal(5, gra.punkty)
        Assert.Equal("5", punkty.Text)
    End Sub

    ''' <summary>
    ''' Level 50, the highest the card spread offers, deals the whole deck of 52 cards.
    ''' </summary>
    <Fact>
    Public Sub CardSpreadAtTheHighestLevelDealsTheWholeDeck()
        ZalogujTestowego()
        Main_program.My.MyProject.Forms.Forma_podstawowa.data = Today
        ' A saved result keeps the description from opening by itself.
        Call New Wykresy_postepu_Class().na_exicie(5, Date.MinValue, "Techniki_pamieciowe_cwiczenie10", 1)
        Dim okno = Main_program.My.MyProject.Forms.KartyPamieciowaGra_forma
        okno.Show()
        Try
            okno.NumericUpDown1.Value = 50
            GetType(KartyPamieciowaGra_forma).GetMethod("Button2_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(okno, {Nothing, EventArgs.Empty})
            Assert.Equal(52, okno.Panel3.Controls.OfType(Of Panel)().Count())
        Finally
            okno.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Level 8 of the order exercise puts 10 squares on the exercise's board, none over another.
    ''' </summary>
    <Fact>
    Public Sub OrderSquaresAreAllPlacedWithoutOverlapping()
        Dim plansza As New Panel With {.Size = New Size(1126, 643)}
        Dim gra As New kolejnosc_zapamietywanie_class
        For runda As Integer = 1 To 20
            gra.generatorKwadratow(plansza, 10, New Label)
            Dim kwadraty = plansza.Controls.OfType(Of Panel)().ToList()
            Assert.Equal(10, kwadraty.Count)
            For Each kwadrat In kwadraty
                Assert.False(kwadraty.Any(Function(inny) inny IsNot kwadrat AndAlso inny.Bounds.IntersectsWith(kwadrat.Bounds)))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Level 1 of the objects exercise shows 4 pictures. One name typed into every box counts once,
    ''' so the round is lost; the 4 names in any order win it.
    ''' </summary>
    <Fact>
    Public Sub ObjectNameTypedInEveryBoxCountsOnce()
        Dim lista As New Panel With {.Size = New Size(1000, 700)}
        Dim gra As New zapamietywanie_przedmiotow_Class With {.szanse = 3}
        Dim nazwyPole = GetType(zapamietywanie_przedmiotow_Class).GetField("listaNazwObrazkow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        gra.zaczynamyLosowanie(lista, 1, New Label, 1)
        Dim nazwy = CType(nazwyPole.GetValue(gra), List(Of String))
        gra.Ukryj(lista, New Panel)
        For i As Integer = 0 To nazwy.Count - 1
            gra.listapaneli(i).Controls.OfType(Of TextBox)().Single().Text = nazwy(0)
        Next
        gra.Zweryfikuj(Nothing, EventArgs.Empty)
        Assert.Equal(0, gra.punkty)
        Assert.Equal(2, gra.szanse)

        gra.zaczynamyLosowanie(lista, 1, New Label, 1)
        nazwy = CType(nazwyPole.GetValue(gra), List(Of String))
        gra.Ukryj(lista, New Panel)
        For i As Integer = 0 To nazwy.Count - 1
            gra.listapaneli(i).Controls.OfType(Of TextBox)().Single().Text = nazwy(nazwy.Count - 1 - i)
        Next
        gra.Zweryfikuj(Nothing, EventArgs.Empty)
        Assert.Equal(2, gra.punkty)
        Assert.Equal(2, gra.szanse)
    End Sub

    ''' <summary>
    ''' Counting in memory: answer slots holding 1, 3, 3, 3 are in a valid ascending order, so every
    ''' slot, the middle one of the tie too, turns green.
    ''' </summary>
    <Fact>
    Public Sub CountingTiesInAscendingOrderAreAllGreen()
        Dim gra As New Liczenie_w_pamieci_Class
        Dim pole = Function(nazwa As String) GetType(Liczenie_w_pamieci_Class).GetField(nazwa, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(gra)
        Dim sloty = Enumerable.Range(0, 4).Select(Function(i) New PictureBox).ToArray()
        CType(pole("lista_druga"), List(Of Integer)).AddRange({1, 3, 3, 3})
        CType(pole("listaPCBox2"), List(Of PictureBox)).AddRange(sloty)

        gra.sprawdz(New Panel)

        Assert.All(sloty, Sub(slot) Assert.Equal(Color.LightGreen, slot.BackColor))
    End Sub
End Class
