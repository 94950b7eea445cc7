' Runs a word-to-picture matching game on nine picture boxes. zaczynamyLosowanie fills the boxes
' with nine distinct images from Zasoby. LosujIWyswietlSlowo then picks one to four of those
' images and shows their names in a label, either plain, reversed or with letters shuffled. The
' nine click handlers score the boxes the player picks, using the shared state wylosowany,
' odgadniete, pkt, punkty and skucha. Call generuj once first, then zaczynamyLosowanie, then
' LosujIWyswietlSlowo for each round. A round ends when the clicks equal the number of shown
' words, which calls refresh_obrazek on whichever host form is open, and the sixth miss hands the
' score to that form's end routine.
Imports System.Windows.Forms

Public Class slowo_obrazek_Class
    ''' <summary>
    ''' Source pool, rebuilt at each zaczynamyLosowanie; its image, name and availability lists are
    ''' read at the same index, so they must stay the same length and order.
    ''' </summary>
    Dim zasoby As New Zasoby
    Dim RandomNum As New Random
    ''' <summary>
    ''' Parallel to listaObrazkow: position i holds the name of the image placed in box i+1, and the
    ''' click handlers compare box numbers against these positions.
    ''' </summary>
    Dim listaNazwObrazkow As New List(Of String)
    Dim listaObrazkow As New List(Of Bitmap)
    Dim wylosowanyObrazek As String
    ''' <summary>
    ''' Running score for the whole session; it is never reset here, is shown in publiclabel after
    ''' each scored click and is passed to the end routine.
    ''' </summary>
    Public punkty As Integer = 0
    ''' <summary>
    ''' Each entry is a position in listaNazwObrazkow, which is the box number minus one.
    ''' </summary>
    Dim wylosowany As New List(Of Integer) ' lista numerow wylosowanych obrazkow 
    Dim odgadniete As New List(Of Integer) ' numery obrazkow juz wskazanych poprawnie w tej rundzie
    Dim publiclabel As Label
    ''' <summary>
    ''' Counts every click in the current round, right or wrong; the round ends when it equals
    ''' wylosowany.Count.
    ''' </summary>
    Dim pkt As Integer = 0 ' punktuje po ile razy dziecko wykona zadanie
    ''' <summary>
    ''' Counts misses across rounds and is not reset anywhere in this class; reaching 6 ends the
    ''' game.
    ''' </summary>
    Public skucha As Integer = 0

    ''' <summary>
    ''' Subscribes one handler per box, so box k always routes to _pck_click; each call adds another
    ''' subscription, so it should run once per set of boxes.
    ''' </summary>
    Sub generuj(ByRef lab As Label, ByRef _pc1 As PictureBox, ByRef _pc2 As PictureBox, ByRef _pc3 As PictureBox, ByRef _pc4 As PictureBox, ByRef _pc5 As PictureBox, ByRef _pc6 As PictureBox, ByRef _pc7 As PictureBox, ByRef _pc8 As PictureBox, ByRef _pc9 As PictureBox)

        AddHandler _pc1.Click, AddressOf _pc1_click
        AddHandler _pc2.Click, AddressOf _pc2_click
        AddHandler _pc3.Click, AddressOf _pc3_click
        AddHandler _pc4.Click, AddressOf _pc4_click
        AddHandler _pc5.Click, AddressOf _pc5_click
        AddHandler _pc6.Click, AddressOf _pc6_click
        AddHandler _pc7.Click, AddressOf _pc7_click
        AddHandler _pc8.Click, AddressOf _pc8_click
        AddHandler _pc9.Click, AddressOf _pc9_click

        ' Kept so the handlers can show punkty after each click without receiving the label again.
        publiclabel = lab
    End Sub

    Sub zaczynamyLosowanie(ByRef _pc1 As PictureBox, ByRef _pc2 As PictureBox, ByRef _pc3 As PictureBox, ByRef _pc4 As PictureBox, ByRef _pc5 As PictureBox, ByRef _pc6 As PictureBox, ByRef _pc7 As PictureBox, ByRef _pc8 As PictureBox, ByRef _pc9 As PictureBox)
        ' The three pool lists are emptied before regeneration so the new pool does not append to
        ' entries from the previous draw.
        zasoby.listaObrazkowDoZapamietania.Clear()
        zasoby.listaObrazkowDoZapamietania_nazwyObrazkow.Clear()
        zasoby.listaObrazkowDoZapamietania_trueFalse.Clear()
        zasoby.GenerujListeObrazkow_listaObrazkowDoZapamietania()
        listaNazwObrazkow.Clear()
        listaObrazkow.Clear()

        Dim los As Integer
        Dim licz As Integer = 0
        ' Rejection sampling: draw any pool index, accept it only if still flagged True, then flag
        ' it False so it cannot be taken twice; nine accepted picks fill positions 0 to 8. The
        ' pool must hold at least nine entries flagged True, or the loop cannot finish.
        While licz <= 8
            los = RandomNum.Next(0, zasoby.listaObrazkowDoZapamietania.Count)
            If zasoby.listaObrazkowDoZapamietania_trueFalse(los) = True Then
                listaObrazkow.Add(zasoby.listaObrazkowDoZapamietania(los))
                listaNazwObrazkow.Add(zasoby.listaObrazkowDoZapamietania_nazwyObrazkow(los).ToString)
                licz = licz + 1
                zasoby.listaObrazkowDoZapamietania_trueFalse(los) = False
            End If
        End While

        ' Box k receives list position k-1, which is the index its click handler later looks for
        ' in wylosowany.
        _pc1.Image = listaObrazkow(0)
        _pc1.SizeMode = PictureBoxSizeMode.StretchImage
        _pc2.Image = listaObrazkow(1)
        _pc2.SizeMode = PictureBoxSizeMode.StretchImage
        _pc3.Image = listaObrazkow(2)
        _pc3.SizeMode = PictureBoxSizeMode.StretchImage
        _pc4.Image = listaObrazkow(3)
        _pc4.SizeMode = PictureBoxSizeMode.StretchImage
        _pc5.Image = listaObrazkow(4)
        _pc5.SizeMode = PictureBoxSizeMode.StretchImage
        _pc6.Image = listaObrazkow(5)
        _pc6.SizeMode = PictureBoxSizeMode.StretchImage
        _pc7.Image = listaObrazkow(6)
        _pc7.SizeMode = PictureBoxSizeMode.StretchImage
        _pc8.Image = listaObrazkow(7)
        _pc8.SizeMode = PictureBoxSizeMode.StretchImage
        _pc9.Image = listaObrazkow(8)
        _pc9.SizeMode = PictureBoxSizeMode.StretchImage

        wylosowanyObrazek = RandomNum.Next(0, listaNazwObrazkow.Count)

    End Sub


    'poziom z przedzialu (1;12)   -  oddzielamy jednostki

    Sub LosujIWyswietlSlowo(ByRef _label As Label, ByVal poziom As Integer, ByVal seria As Integer)
        ' Starts a new round: clearing both lists means earlier targets and earlier correct picks
        ' no longer count. seria sets how many targets are drawn (up to 10 gives one, 11 to 20
        ' two, 21 to 30 three, above 30 four). poziom sets how each name is shown (up to 4 plain,
        ' 5 to 8 reversed, above 8 shuffled). zaczynamyLosowanie must have filled
        ' listaNazwObrazkow first.
        wylosowany.Clear()
        odgadniete.Clear()

        ' One target: a single index drawn from the nine names on screen.
        If seria <= 10 Then
            wylosowany.Add(RandomNum.Next(0, listaNazwObrazkow.Count))
            Dim slowo As String = listaNazwObrazkow(wylosowany(0))
            Dim LiczbaSlowo() As Char = slowo.ToCharArray
            Dim text = ""
            ' Plain mode copies the name letter by letter unchanged, e.g. "kot" stays "kot".
            If poziom <= 4 Then '"a"
                For ind = 0 To LiczbaSlowo.Count - 1
                    text = text + LiczbaSlowo(ind).ToString
                Next
            ElseIf poziom > 4 And poziom <= 8 Then
                ' Walks the characters from last to first, so "kot" becomes "tok".
                For ind = LiczbaSlowo.Count - 1 To 0 Step -1
                    text = text + LiczbaSlowo(ind).ToString
                Next

            Else 'poziom ab -> a i b  
                ' One True flag per letter marks letters not yet used in the shuffle.
                Dim lista As New List(Of Boolean)
                For ind = 0 To LiczbaSlowo.Count - 1
                    lista.Add(True)
                Next

                Dim n = 0
                Dim x As Integer
                ' Draws random letter positions and keeps only unused ones until every letter is
                ' placed once, so the result is a permutation of the name, e.g. "kot" may become
                ' "tko"; a name with no letters skips the loop and shows an empty label.
                While n <= LiczbaSlowo.Count - 1
                    x = RandomNum.Next(0, LiczbaSlowo.Count)
                    If lista(x) = True Then
                        text = text + LiczbaSlowo(x).ToString
                        n = n + 1
                        lista(x) = False
                    End If
                End While


            End If

            ' The label shows only the transformed name; the player must find the matching
            ' picture.
            _label.Text = text.ToString


            'wyswietl slowo
        ElseIf seria > 10 And seria <= 20 Then
            ' Two targets: the first index is drawn freely and the second is drawn separately.
            wylosowany.Add(RandomNum.Next(0, listaNazwObrazkow.Count))
            Dim los2 As Integer
            ' Redraws the second index while it equals the first, so the two targets point to
            ' different boxes.
            While los2 = wylosowany(0)
                los2 = RandomNum.Next(0, listaNazwObrazkow.Count)
            End While

            wylosowany.Add(los2)



            Dim text As String = ""
            If poziom <= 4 Then '"a"


                ' Both names are joined with " i " before copying, e.g. "kot i pies".
                Dim tablica() As Char = (listaNazwObrazkow(wylosowany(0)) + " i " + listaNazwObrazkow(wylosowany(1))).ToCharArray
                For ind = 0 To tablica.Count - 1
                    text = text + tablica(ind).ToString
                Next

            ElseIf poziom > 4 And poziom <= 8 Then
                ' Each name is reversed on its own and the separator is added only between names,
                ' so "kot" and "pies" give "tok i seip" rather than reversing the whole phrase.
                For n = 0 To 1
                    Dim LiczbaSlowo() As Char = (listaNazwObrazkow(wylosowany(n))).ToCharArray

                    For ind = LiczbaSlowo.Count - 1 To 0 Step -1
                        text = text + LiczbaSlowo(ind).ToString
                    Next
                    If n <> 1 Then
                        text = text + " i "
                    End If

                Next

            Else 'poziom ab -> a i b  
                ' Each name gets its own fresh flag list and is shuffled separately, so letters
                ' never move between words and " i " stays intact.
                For n = 0 To 1
                    Dim LiczbaSlowo() As Char = (listaNazwObrazkow(wylosowany(n))).ToCharArray
                    Dim lista As New List(Of Boolean)
                    For ind = 0 To LiczbaSlowo.Count - 1
                        lista.Add(True)
                    Next
                    Dim i = 0
                    Dim x As Integer
                    While i <= LiczbaSlowo.Count - 1
                        x = RandomNum.Next(0, LiczbaSlowo.Count)
                        If lista(x) = True Then
                            text = text + LiczbaSlowo(x).ToString
                            i = i + 1
                            lista(x) = False
                        End If
                    End While

                    If n <> 1 Then
                        text = text + " i "
                    End If
                Next


            End If


            _label.Text = text.ToString

            'wyswietl slowo
        ElseIf seria > 20 And seria <= 30 Then
            ' Three targets drawn without repeats: a flag per on-screen name marks those already
            ' taken, and only untaken indices are added to wylosowany.
            Dim licz = 0

            'losuje 3 obrazki bez powtorzen
            Dim lista As New List(Of Boolean)
            For ind = 0 To listaNazwObrazkow.Count - 1
                lista.Add(False)
            Next

            ' Loops until three distinct indices are accepted; nine names are on screen, so enough
            ' free ones always remain.
            While licz <= 2
                Dim los2 As Integer
                los2 = RandomNum.Next(0, listaNazwObrazkow.Count)
                If lista(los2) = False Then
                    lista(los2) = True
                    wylosowany.Add(los2)
                    licz = licz + 1
                End If
            End While


            'koniec losowania
            Dim text As String = ""
            If poziom <= 4 Then '"a"
                ' Plain mode joins the three names with " i ", e.g. "kot i pies i dom".
                Dim tablica() As Char = (listaNazwObrazkow(wylosowany(0)) + " i " + listaNazwObrazkow(wylosowany(1)) + " i " + listaNazwObrazkow(wylosowany(2))).ToCharArray
                For ind = 0 To tablica.Count - 1
                    text = text + tablica(ind).ToString
                Next
            ElseIf poziom > 4 And poziom <= 8 Then
                ' Reverses each of the three names separately; n <> 2 keeps the separator off the
                ' end of the text.
                For n = 0 To 2
                    Dim LiczbaSlowo() As Char = (listaNazwObrazkow(wylosowany(n))).ToCharArray

                    For ind = LiczbaSlowo.Count - 1 To 0 Step -1
                        text = text + LiczbaSlowo(ind).ToString
                    Next
                    If n <> 2 Then
                        text = text + " i "
                    End If
                Next
            Else 'poziom ab -> a i b  
                ' lista1 is used here because lista already holds the target-draw flags in this
                ' branch.
                For n = 0 To 2
                    Dim LiczbaSlowo() As Char = (listaNazwObrazkow(wylosowany(n))).ToCharArray
                    Dim lista1 As New List(Of Boolean)
                    For ind = 0 To LiczbaSlowo.Count - 1
                        lista1.Add(True)
                    Next
                    Dim i = 0
                    Dim x As Integer
                    While i <= LiczbaSlowo.Count - 1
                        x = RandomNum.Next(0, LiczbaSlowo.Count)
                        If lista1(x) = True Then
                            text = text + LiczbaSlowo(x).ToString
                            i = i + 1
                            lista1(x) = False
                        End If
                    End While
                    If n <> 2 Then text = text + " i "
                Next
            End If
            _label.Text = text.ToString


            'wyswietl slowo
        ElseIf seria > 30 Then


            'losuje 4 obrazki bez powtorzen
            Dim licz = 0
            ' Four targets: same distinct draw as the three-target branch, but it runs until licz
            ' passes 3.
            Dim lista As New List(Of Boolean)
            For ind = 0 To listaNazwObrazkow.Count - 1
                lista.Add(False)
            Next

            While licz <= 3
                Dim los2 As Integer
                los2 = RandomNum.Next(0, listaNazwObrazkow.Count)
                If lista(los2) = False Then
                    lista(los2) = True
                    wylosowany.Add(los2)
                    licz = licz + 1
                End If
            End While
            'koniec losowania



            Dim text As String = ""
            If poziom <= 4 Then '"a"
                ' Plain mode joins all four names with " i " between each pair.
                Dim tablica() As Char = (listaNazwObrazkow(wylosowany(0)) + " i " + listaNazwObrazkow(wylosowany(1)) + " i " + listaNazwObrazkow(wylosowany(2)) + " i " + listaNazwObrazkow(wylosowany(3))).ToCharArray
                For ind = 0 To tablica.Count - 1
                    text = text + tablica(ind).ToString
                Next
            ElseIf poziom > 4 And poziom <= 8 Then
                ' Reverses each of the four names separately and puts a separator after each
                ' except the last.
                For n = 0 To 3
                    Dim LiczbaSlowo() As Char = (listaNazwObrazkow(wylosowany(n))).ToCharArray

                    For ind = LiczbaSlowo.Count - 1 To 0 Step -1
                        text = text + LiczbaSlowo(ind).ToString
                    Next
                    If n <> 3 Then
                        text = text + " i "
                    End If
                Next
            Else 'poziom ab -> a i b  
                ' Shuffles each of the four names with its own flag list; n <> 3 leaves no
                ' trailing separator.
                For n = 0 To 3
                    Dim LiczbaSlowo() As Char = (listaNazwObrazkow(wylosowany(n))).ToCharArray
                    Dim lista1 As New List(Of Boolean)
                    For ind = 0 To LiczbaSlowo.Count - 1
                        lista1.Add(True)
                    Next
                    Dim i = 0
                    Dim x As Integer
                    While i <= LiczbaSlowo.Count - 1
                        x = RandomNum.Next(0, LiczbaSlowo.Count)
                        If lista1(x) = True Then
                            text = text + LiczbaSlowo(x).ToString
                            i = i + 1
                            lista1(x) = False
                        End If
                    End While
                    If n <> 3 Then text = text + " i "
                Next
            End If
            _label.Text = text.ToString

        End If

        ' Resets the click counter so the round just shown needs exactly wylosowany.Count clicks
        ' to finish.
        pkt = 0
    End Sub

    ' sprawdza wartosc
    Public Sub _pc1_click(sender As System.Object, e As System.EventArgs)

        ' Box 1 (index 0). A box already scored correctly ignores further clicks, so it cannot
        ' earn points twice.
        If odgadniete.Contains(0) Then Exit Sub
        ' A hit is any target of this round; the order in which targets are found does not matter.
        If wylosowany.Contains(0) Then
            odgadniete.Add(0)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            ' Each hit adds one point plus the level bonus, e.g. bonus 1 at level 12 gives 2
            ' points.
            punkty += 1 + punktacja()
            pkt += 1
            ' pkt includes misses too, so with three targets any three clicks end the round, e.g.
            ' two hits and one miss.
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            ' A miss blanks the box in red and also uses up one of the round's clicks.
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            ' The sixth miss ends the game; Exit Sub skips the score label update and the
            ' end-of-round check.
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        ' The Integer is converted to text for the label.
        publiclabel.Text = punkty
    End Sub


    ''' <summary>
    ''' Level bonus = floor(poziom / 10) read from the first open host form in this order, e.g.
    ''' poziom 12 gives 1 and poziom 9 gives 0.
    ''' </summary>
    Private Function punktacja() As Integer
        ' If several host forms are open, the first match in this chain wins; dzien26 is checked
        ' before dzien16 here but after it in checker.
        If Application.OpenForms.OfType(Of Slowo_obrazek).Any Then
            Return Math.Floor(Slowo_obrazek.poziom / 10)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            Return Math.Floor(losowe_treningi.PracaZTekstem_SlowoObrazek.poziom / 10)
        ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
            Return Math.Floor(dzien18.dzien18_zadanie2.poziom / 10)
        ElseIf Application.OpenForms.OfType(Of dzien22).Any Then
            Return Math.Floor(dzien22.dzien22_zadanie2.poziom / 10)
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            Return Math.Floor(dzien26.dzien26_zadanie2.poziom / 10)
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            Return Math.Floor(dzien16.dzien16_zadanie2.poziom / 10)
        End If
        ' With no listed host form open, correct picks earn only the base point.
        Return 0
    End Function

    ''' <summary>
    ''' Ends a round by calling refresh_obrazek on the first open host form found; with none open it
    ''' does nothing.
    ''' </summary>
    Private Sub checker()

        If Application.OpenForms.OfType(Of Slowo_obrazek).Any Then
            Slowo_obrazek.refresh_obrazek()
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.PracaZTekstem_SlowoObrazek.refresh_obrazek()
        ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
            dzien18.dzien18_zadanie2.refresh_obrazek()
        ElseIf Application.OpenForms.OfType(Of dzien22).Any Then
            dzien22.dzien22_zadanie2.refresh_obrazek()
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            dzien16.dzien16_zadanie2.refresh_obrazek()
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            dzien26.dzien26_zadanie2.refresh_obrazek()
        End If
    End Sub

    ''' <summary>
    ''' The game's end routine takes the final score; the standalone Slowo_obrazek form uses
    ''' PrzydzielPunkty and every other host uses createEndPanel.
    ''' </summary>
    Private Sub checkerNaKoniec(ByVal pkt As Integer)
        If Application.OpenForms.OfType(Of Slowo_obrazek).Any Then
            Slowo_obrazek.PrzydzielPunkty(pkt)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.PracaZTekstem_SlowoObrazek.createEndPanel(pkt)
        ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
            dzien18.dzien18_zadanie2.createEndPanel(pkt)
        ElseIf Application.OpenForms.OfType(Of dzien22).Any Then
            dzien22.dzien22_zadanie2.createEndPanel(pkt)
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            dzien26.dzien26_zadanie2.createEndPanel(pkt)
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            dzien16.dzien16_zadanie2.createEndPanel(pkt)
        End If
    End Sub

    ''' <summary>
    ''' Lowers the host form's remaining-chances counter, kept as text in Label2, by one.
    ''' </summary>
    Private Sub PomniejszSzanse()
        If Application.OpenForms.OfType(Of Slowo_obrazek).Any Then
            ' The label text is converted to a number, decremented and written back, so "6"
            ' becomes "5"; Label2 must hold numeric text.
            Slowo_obrazek.Label2.Text -= 1
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.PracaZTekstem_SlowoObrazek.Label2.Text -= 1
        ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
            dzien18.dzien18_zadanie2.Label2.Text -= 1
        ElseIf Application.OpenForms.OfType(Of dzien22).Any Then
            dzien22.dzien22_zadanie2.Label2.Text -= 1
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            dzien16.dzien16_zadanie2.Label2.Text -= 1
        ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
            dzien26.dzien26_zadanie2.Label2.Text -= 1
        End If
    End Sub

    ''' <summary>
    ''' Box 2 (index 1); same scoring, miss and round-end logic as _pc1_click.
    ''' </summary>
    Public Sub _pc2_click(sender As System.Object, e As System.EventArgs)

        If odgadniete.Contains(1) Then Exit Sub
        If wylosowany.Contains(1) Then
            odgadniete.Add(1)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty
    End Sub
    ''' <summary>
    ''' Box 3 (index 2); same logic as _pc1_click.
    ''' </summary>
    Public Sub _pc3_click(sender As System.Object, e As System.EventArgs)


        If odgadniete.Contains(2) Then Exit Sub
        If wylosowany.Contains(2) Then
            odgadniete.Add(2)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty
    End Sub
    ''' <summary>
    ''' Box 4 (index 3); same logic as _pc1_click.
    ''' </summary>
    Public Sub _pc4_click(sender As System.Object, e As System.EventArgs)


        If odgadniete.Contains(3) Then Exit Sub
        If wylosowany.Contains(3) Then
            odgadniete.Add(3)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty
    End Sub
    ''' <summary>
    ''' Box 5 (index 4); same logic as _pc1_click.
    ''' </summary>
    Public Sub _pc5_click(sender As System.Object, e As System.EventArgs)


        If odgadniete.Contains(4) Then Exit Sub
        If wylosowany.Contains(4) Then
            odgadniete.Add(4)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty

    End Sub
    ''' <summary>
    ''' Box 6 (index 5); same logic as _pc1_click, except that it shows a message box before the end
    ''' routine on the sixth miss.
    ''' </summary>
    Public Sub _pc6_click(sender As System.Object, e As System.EventArgs)



        If odgadniete.Contains(5) Then Exit Sub
        If wylosowany.Contains(5) Then
            odgadniete.Add(5)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                ' The modal message box blocks until closed, so the end routine runs only after
                ' the player dismisses it.
                MsgBox("koniec")
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty
    End Sub
    ''' <summary>
    ''' Box 7 (index 6); same logic as _pc1_click.
    ''' </summary>
    Public Sub _pc7_click(sender As System.Object, e As System.EventArgs)


        If odgadniete.Contains(6) Then Exit Sub
        If wylosowany.Contains(6) Then
            odgadniete.Add(6)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty

    End Sub
    ''' <summary>
    ''' Box 8 (index 7); same logic as _pc1_click.
    ''' </summary>
    Public Sub _pc8_click(sender As System.Object, e As System.EventArgs)


        If odgadniete.Contains(7) Then Exit Sub
        If wylosowany.Contains(7) Then
            odgadniete.Add(7)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty
    End Sub
    ''' <summary>
    ''' Box 9 (index 8); same logic as _pc1_click.
    ''' </summary>
    Public Sub _pc9_click(sender As System.Object, e As System.EventArgs)


        If odgadniete.Contains(8) Then Exit Sub
        If wylosowany.Contains(8) Then
            odgadniete.Add(8)
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Green
            punkty += 1 + punktacja()
            pkt += 1
            If pkt = wylosowany.Count Then
                checker()
            End If
        Else
            CType(sender, PictureBox).Image = Nothing
            CType(sender, PictureBox).BackColor = Color.Red
            pkt += 1
            skucha += 1
            PomniejszSzanse()
            If skucha = 6 Then
                checkerNaKoniec(punkty)
                Exit Sub
            Else
                If pkt = wylosowany.Count Then
                    checker()
                End If
            End If
        End If
        publiclabel.Text = punkty
    End Sub


End Class
