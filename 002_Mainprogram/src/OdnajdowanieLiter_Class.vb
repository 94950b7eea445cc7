Public Class OdnajdowanieLiter_Class
    Dim randomNum As New Random()                                           'instancja obiektowa do generaowania liczb
    Dim _Publiclabel As Label
    Dim _listaWylosowanychLiter As New List(Of String)
    Dim _kontroler As New List(Of Boolean)
    Dim _iloscLiterNaPlanszy As Integer = 0
    Dim _PozostaloLiterLabel As Label
    ''' <summary>
    ''' Kept across boards, because GenerujPlansze never resets it.
    ''' </summary>
    Public punkty As Integer = 0
    Private WielkoscPlanszyh As Integer
    Private WielkoscPlanszyw As Integer
    Dim listaKolorow As New List(Of Color)


    Sub generujListekolorow()
        'kazdy kolor posiada przezroczystosc alfa 150
        listaKolorow.Add(Color.FromArgb(150, 148, 110, 26)) 'brown
        listaKolorow.Add(Color.FromArgb(150, 164, 164, 4)) 'yellow
        listaKolorow.Add(Color.FromArgb(150, 144, 27, 82)) 'pink
        listaKolorow.Add(Color.FromArgb(150, 145, 72, 40)) 'light brown
        listaKolorow.Add(Color.FromArgb(150, 11, 118, 234)) 'bold blue
        listaKolorow.Add(Color.FromArgb(150, 212, 85, 138)) 'rose
        listaKolorow.Add(Color.FromArgb(150, 116, 66, 189)) 'purpur
        listaKolorow.Add(Color.FromArgb(150, 255, 146, 1)) 'orange
        listaKolorow.Add(Color.FromArgb(150, 70, 64, 250)) 'indigo
        listaKolorow.Add(Color.FromArgb(150, 0, 204, 255)) 'Cyan
        listaKolorow.Add(Color.FromArgb(150, 108, 151, 202)) 'sky blue
        listaKolorow.Add(Color.FromArgb(150, 32, 117, 158)) 'petroleum

    End Sub

    Private Sub UsunEtykiety(ByVal _Panel As Panel)
        Do While _Panel.Controls.Count > 0
            Dim c As Control = _Panel.Controls(0)
            Dim f As Font = c.Font
            c.Dispose()
            If f IsNot _Panel.Font Then f.Dispose()
        Loop
    End Sub


    Sub GenerujPlansze(ByRef _Panel As Panel, ByRef _labelFormy As Label, _losowania As Integer, ByRef _PozostaloLiter As Label, WielkoscPlanszy As Integer, ByVal los As Boolean)     'wyslij labela ktorego litery wyszukac / ilosc liter do wylosowania / labela informacyjnego
        UsunEtykiety(_Panel)
        ' Kept for the click handlers and for later boards.
        _Publiclabel = _labelFormy                                          'zapisuje labela , jest uzywane w label_prawda oraz label_falsz
        _PozostaloLiterLabel = _PozostaloLiter
        _listaWylosowanychLiter.Clear()                                     'wyczysc liste z poprzedniego dnia
        _kontroler.Clear()                                                  'wyczyszczenie listy z  poprzedniego dnia
        _iloscLiterNaPlanszy = 0
        Dim maxlist As Integer
        Dim maxlisth As Integer

        If los = True Then                                                   'jesli los true to plansza znajduje sie na rozgrzewce - plansze na formie losowe_treningi
            ' Rows beyond the base nine fit this space: 430 px covers the first ten 43 px rows, 3
            ' px is the margin, and 162 px is kept back instead of 81. The result can be zero or
            ' negative in a short window.
            maxlist = Math.Floor((_Panel.Parent.Height - 162 - 430 - 3) / 43)
            maxlisth = Math.Floor((_Panel.Parent.Width - 430 - 3) / 43)      'maksymalna ilość kolumn która mieści się na aktualnej szerokosci planszy
        Else
            maxlist = Math.Floor((_Panel.Parent.Height - 81 - 430 - 3) / 43)
            maxlisth = Math.Floor((_Panel.Parent.Width - 430 - 3) / 43)
        End If
        WielkoscPlanszyh = WielkoscPlanszy
        WielkoscPlanszyw = WielkoscPlanszy
        If WielkoscPlanszyh > maxlist Then WielkoscPlanszyh = maxlist
        If WielkoscPlanszyw > maxlisth Then WielkoscPlanszyw = maxlisth
        ' Rows run 0 To 8 + h, so h + 9 rows ending at 43*(h+9). This height adds the 3 px margin,
        ' e.g. h = 1 gives 10 rows and 433 px.
        _Panel.Height = 430 + ((WielkoscPlanszyh - 1) * 43) + 3
        _Panel.Width = 430 + ((WielkoscPlanszyw - 1) * 43) + 3
        ' Only the horizontal position is centred; the vertical position stays as it was.
        _Panel.Location = New Point((_Panel.Parent.Width - _Panel.Width) / 2, _Panel.Location.Y)     'wysrodkowywanie panelu w osi x

        Dim licznik As Integer = 0                                          'licznik ilości wylosowanych liter
        Dim zmiennaliczba As Integer
        Dim lengthLoop As Integer = [Enum].GetValues(GetType(Zasoby.LetterType)).Length

        ' This adds count + 1 flags, so every index Next can return (1 to count - 1) has a slot.
        ' Index 0 (None) is never drawn.
        For i = 0 To lengthLoop                                             'generowanie pierwszego etapu licznow dla _kontroler aby nie wylosowac 2 razy tej samej liczby
            _kontroler.Add(False)
        Next

        ' This draws _losowania + 1 distinct letters, so _losowania must be at most the enum count
        ' minus 2. Otherwise no unused index is left and the loop never ends.
        Do Until licznik > _losowania                                       'losowanie indeksow od 1, poniewaz 0 to Litera.None
            zmiennaliczba = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)  'wylicza index z Enuma
            If _kontroler(zmiennaliczba) = False Then                       'jesli index nie jest używany w program to true
                _listaWylosowanychLiter.Add(CType(zmiennaliczba, Zasoby.LetterType).ToString())   'dodaj dowylosowane
                _kontroler(zmiennaliczba) = True                            'oznacza dane jako juz użyte
                licznik += 1
            End If
        Loop                                                                'pętla dziala do momentu gdy ilosc wylosowanych przekroczy zadana ilosc liter do wylosowania


        'tworzenie etykiety wylosowanych liter dla uzytkownika
        For i = 0 To _listaWylosowanychLiter.Count - 1
            If i = 0 Then                                                   'utworzenie collection w napisie
                _labelFormy.Text = _listaWylosowanychLiter(i)
            Else
                _labelFormy.Text &= " ," & _listaWylosowanychLiter(i)
            End If
        Next

        ' The board is redrawn until at least one tile carries a target letter. The counter is
        ' still zero at each retry, so it needs no reset.
        Do
            For x = 0 To 9 + WielkoscPlanszyh - 1                           'liczba wierszy ktora mieci sie na ekranie a wczesniej jest zdefiniowane wysnokosc panelu
                For y = 0 To 9 + WielkoscPlanszyw - 1                       'liczba kolumn ktora mieci sie na ekranie w panelu
                    Dim lokalizacjaLabel As New Point                       'punkt reprezentujace punkt lewy gorny kazdej etykiety
                    lokalizacjaLabel = New Point(3 * (y + 1) + (40 * y), 3 * (x + 1) + (40 * x))
                    Dim losowaLiczba As Integer
                    Dim losowanaLitera As String = ""


                    ' Tile letters may repeat, and each target tile adds one to the remaining
                    ' count.
                    losowaLiczba = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)   'losuje od 1 poniewaz 0 to Litera.None
                    losowanaLitera = CType(losowaLiczba, Zasoby.LetterType).ToString()
                    Dim tmpLabel As New Label
                    With tmpLabel
                        .Size = New Size(40, 40)
                        .Text = losowanaLitera
                        .Location = lokalizacjaLabel
                        ' generujListekolorow must run first. With an empty list this index
                        ' throws.
                        .BackColor = listaKolorow(randomNum.Next(0, listaKolorow.Count))
                        .Cursor = Cursors.Hand
                        .TextAlign = ContentAlignment.MiddleCenter          'wysrodkowywanie tekstu
                        .ForeColor = Color.White
                        .Font = New Drawing.Font("Arial", 14, FontStyle.Bold)
                    End With
                    Dim boolLosowanaLitera As Boolean = False
                    For i = 0 To _listaWylosowanychLiter.Count - 1
                        If _listaWylosowanychLiter(i) = losowanaLitera Then boolLosowanaLitera = True 'sprawdzenie czy sposrod losowanych liter jest ktoraś z listy wylosowanychLiter
                    Next
                    If boolLosowanaLitera = True Then                       'licznik litere znajdujacych sie na liscie
                        AddHandler tmpLabel.Click, AddressOf Label_prawda   'handler tylko dla etykiet z prawidlowymi literami
                        ' Counts target tiles, and Label_prawda decrements this number down to
                        ' zero.
                        _iloscLiterNaPlanszy += 1
                    Else
                        AddHandler tmpLabel.Click, AddressOf Label_falsz    'handler dla etykiet z nieprawidlowymi literami
                    End If
                    AddHandler tmpLabel.MouseEnter, AddressOf mouseEnterGlow   'handler na wejscie/wyjscie etykiety myszki
                    AddHandler tmpLabel.MouseLeave, AddressOf mouseleaveGlow
                    _Panel.Controls.Add(tmpLabel)                           'dodaj etykiete na panel
                Next
            Next
            If _iloscLiterNaPlanszy > 0 Then Exit Do                        'wyjdź z pętli jeślie jest wiecje niz 0 na planszy
            UsunEtykiety(_Panel)                                            'pętla losuje plansze ponownie, aby na planszy byl przynajmniej jeden szukany znak
        Loop
        _PozostaloLiter.Text = _iloscLiterNaPlanszy.ToString()

    End Sub


    Public Sub Label_prawda(ByVal sender As Object, ByVal e As System.EventArgs)   'jesli uzytkownik nacisnie na litere ktora naprawde jest
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g1\glass_ti-Public_D-368_hifi.wav")
        DirectCast(sender, Label).BackColor = Color.LightGreen
        ' A hit tile is hidden and disabled, so each target counts only once.
        DirectCast(sender, Label).Visible = False
        If WielkoscPlanszyh <= 0 Then 'kalkulowanie punktow w zalenosci od wielkosci planszy
            ' When the row cap is zero or less, only the column cap scales the score.
            punkty += (1 + Math.Floor((1 * WielkoscPlanszyw) / 101))
        Else
            ' Points per hit = 1 + floor(h*w/101). For example, 10x10 gives 1, 11x11 gives 2 and
            ' 15x15 gives 3.
            punkty += (1 + Math.Floor((WielkoscPlanszyh * Math.Max(1, WielkoscPlanszyw)) / 101))
        End If
        ' The first open form found takes the score and the new round. The order of checks decides
        ' which form wins if several are open.
        If Application.OpenForms.OfType(Of losowe_treningi).Any() Then
            _iloscLiterNaPlanszy -= 1
            _PozostaloLiterLabel.Text = _iloscLiterNaPlanszy.ToString
            If _iloscLiterNaPlanszy = 0 Then losowe_treningi.TreningMentalny_OdnajdowanieLiter.tworzNowezadanie()
            losowe_treningi.TreningMentalny_OdnajdowanieLiter.Label2.Text = CStr(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien18).Any() Then
            _iloscLiterNaPlanszy -= 1
            _PozostaloLiterLabel.Text = _iloscLiterNaPlanszy.ToString
            If _iloscLiterNaPlanszy = 0 Then dzien18.dzien18_zadanie1.tworzNowezadanie()
            dzien18.dzien18_zadanie1.Label2.Text = CStr(punkty)
        ElseIf Application.OpenForms.OfType(Of OdnajdowanieLiter).Any() Then             'sprawdzenie na ktorej formie dziala procedura
            _iloscLiterNaPlanszy -= 1
            _PozostaloLiterLabel.Text = _iloscLiterNaPlanszy.ToString
            If _iloscLiterNaPlanszy = 0 Then
                ' An empty target count starts the next round.
                OdnajdowanieLiter.tworzNowezadanie()
            End If
            OdnajdowanieLiter.Label2.Text = CStr(punkty)                    'aktualizacja punktacji
        End If
        DirectCast(sender, Label).Enabled = False
    End Sub

    Public Sub Label_falsz(ByVal sender As Object, ByVal e As System.EventArgs) 'jesli uzytkownk wybierze litere ktora nie jest wylosowana
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\g1\glass_ti-Public_D-380_hifi.wav")
        DirectCast(sender, Label).BackColor = Color.Tomato
        ' No penalty is taken at 1 point or below. The deduction uses the same size scaling as a
        ' hit.
        If punkty > 1 Then
            If WielkoscPlanszyh <= 0 Then 'kalkulowanie punktow
                punkty -= (1 + Math.Floor((1 * WielkoscPlanszyw) / 101))    'kara za każdą litere nie trafioną, skalowana jest wielkoscaia planszy
            Else
                punkty -= (1 + Math.Floor((WielkoscPlanszyh * Math.Max(1, WielkoscPlanszyw)) / 101))    'kara za każdą litere nie trafioną, skalowana jest wielkoscaia planszy
            End If
        End If

        ' Miss tiles stay enabled and visible, so each repeat click costs points again.
        If Application.OpenForms.OfType(Of losowe_treningi).Any() Then
            losowe_treningi.TreningMentalny_OdnajdowanieLiter.Label2.Text = CStr(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien18).Any() Then
            dzien18.dzien18_zadanie1.Label2.Text = CStr(punkty)
        ElseIf Application.OpenForms.OfType(Of OdnajdowanieLiter).Any() Then
            OdnajdowanieLiter.Label2.Text = CStr(punkty)
        End If
    End Sub

    Public Sub mouseEnterGlow(ByVal sender As Object, ByVal e As System.EventArgs) 'podswietla literke po najechaniu myszki
        ' Tiles already marked as hit or miss keep their marking colour.
        If DirectCast(sender, Label).BackColor = Color.LightGreen Or DirectCast(sender, Label).BackColor = Color.Tomato Then Exit Sub
        Dim tempColor As Color = DirectCast(sender, Label).BackColor            'jasnorzowe podświetlenie najeżdżanej etykiety
        ' Alpha 200 brightens the tile on hover. The palette uses 150, which mouseleaveGlow
        ' restores.
        DirectCast(sender, Label).BackColor = Color.FromArgb(200, tempColor)
    End Sub

    Public Sub mouseleaveGlow(ByVal sender As Object, ByVal e As System.EventArgs) 'Odświetla litere po mouse leave
        If DirectCast(sender, Label).BackColor = Color.LightGreen Or DirectCast(sender, Label).BackColor = Color.Tomato Then Exit Sub
        Dim tempColor As Color = DirectCast(sender, Label).BackColor            'przywrocenie przezroczystosci etykiety
        DirectCast(sender, Label).BackColor = Color.FromArgb(150, tempColor)

    End Sub
End Class
