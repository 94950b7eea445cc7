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
End Class
