''' <summary>
''' Runs a memory round game: it draws a sequence of digits 1–9 for the player to repeat, checks
''' each click against it, and tracks level, lives and points. start resets the points and the click
''' list, draws the first sequence and starts the host form's timer; sprawdzLiczbe is then fed one
''' clicked number at a time. The host is the default instance of whichever form is open, checked in
''' a fixed order: dzien6 first, then losowe_treningi, otherwise gra_w_kolory. Every branch repeats
''' the same steps against its form, except that game over on gra_w_kolory calls PrzydzielPunkty
''' instead of createEndPanel. Level, lives, points and the streak counter live in fields and carry
''' over between rounds.
''' </summary>
Public Class gra_w_kolory_Class




    ''''''''''''''''''GRA W KOLORY (PUNKTY/SEKUNDY/PRZEGRANE)

    Public interval As Integer = 500
    ''' <summary>
    ''' Current level; it sets the sequence length (level + 1 entries) and the timer interval, and
    ''' losujKolory moves it up or down.
    ''' </summary>
    Public Wpoziomu As Integer = 1

    ''' <summary>
    ''' Lives left; each wrong click takes one, and at zero or below the end screen is shown. start
    ''' leaves this value unchanged.
    ''' </summary>
    Public zycia As Integer = 3

    ''' <summary>
    ''' Kept as Double because each cleared round adds half the level; it is shown rounded down with
    ''' Math.Floor.
    ''' </summary>
    Private Wpunkty As Double = 0

    'losowa lista liczb ktora uzytkownik musi zapamietac
    Public losowaLista As New List(Of Integer)

    'Działania uzytkownika (klikniecia)
    Public listaUzytkownika As New List(Of Integer)

    ''' <summary>
    ''' One generator shared by every draw of this instance.
    ''' </summary>
    Private randomNum As New Random()

    ''' <summary>
    ''' Counts rounds cleared without a mistake; it is only incremented here.
    ''' </summary>
    Private iloscRozegranychGier As Integer = 0

    ''' <summary>
    ''' This class only ever sets this to False: at start, after a miss and after a cleared round.
    ''' </summary>
    Public enableMouseClickPanel As Boolean = False

    ''' <summary>
    ''' Streak counter for level changes: losujKolory adds 1 per draw and raises the level when the
    ''' counter reaches 3; a miss subtracts 2 first, and a result below zero lowers the level.
    ''' </summary>
    Public doTrzechRazySztuka As Integer = 0


    Sub start(ByRef _label As Label, ByRef _label_ilosc As Label, poziom As Integer)

        ' The caller's level replaces the stored one; points and the click list start empty, but
        ' the streak counter is not reset.
        Wpoziomu = poziom
        Me.enableMouseClickPanel = False
        Wpunkty = 0
        listaUzytkownika.Clear()

        ' This draw counts toward the streak like any other, so the first sequence can already
        ' raise the level.
        losujKolory(Wpoziomu)

        _label_ilosc.Text = "0"


        ' The host form is picked by which form is open, in this order; the same order is used
        ' everywhere in the class.
        If Application.OpenForms().OfType(Of dzien6)().Any Then

            ' Interval is 500 ms minus 10 per level, with a floor of 100 ms once level * 10
            ' reaches 400: level 5 gives 450 ms, level 39 gives 110 ms, and level 40 and above
            ' give 100 ms.
            If Wpoziomu * 10 >= 400 Then
                dzien6.dzien6_zadanie1.Timer1.Interval = 100
            Else
                dzien6.dzien6_zadanie1.Timer1.Interval = 500 - (Wpoziomu * 10)
            End If


            dzien6.dzien6_zadanie1.Panel10_nieRes.BackColor = Color.LightSkyBlue
            dzien6.dzien6_zadanie1.Timer1.Start()

        ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any Then

            If Wpoziomu * 10 >= 400 Then
                losowe_treningi.TreningMentalny_GraWkolory.Timer1.Interval = 100
            Else
                losowe_treningi.TreningMentalny_GraWkolory.Timer1.Interval = 500 - (Wpoziomu * 10)
            End If

            losowe_treningi.TreningMentalny_GraWkolory.Panel10_nieRes.BackColor = Color.LightSkyBlue
            losowe_treningi.TreningMentalny_GraWkolory.Timer1.Start()
        Else
            If Wpoziomu * 10 >= 400 Then
                gra_w_kolory.Timer1.Interval = 100
            Else
                gra_w_kolory.Timer1.Interval = 500 - (Wpoziomu * 10)
            End If

            gra_w_kolory.Panel10_nieRes.BackColor = Color.LightSkyBlue
            gra_w_kolory.Timer1.Start()
        End If


    End Sub

    ''' <summary>
    ''' Updates the streak and level, then refills losowaLista with a new sequence. Callers must
    ''' clear listaUzytkownika themselves, because the comparison in sprawdzLiczbe is by position.
    ''' </summary>
    Private Sub losujKolory(poziom As Integer)

        doTrzechRazySztuka += 1

        ' Three draws without a net miss raise the level by one and restart the count.
        If doTrzechRazySztuka = 3 Then
            Wpoziomu += 1
            doTrzechRazySztuka = 0
        ElseIf doTrzechRazySztuka < 0 Then

            ' The level never drops below 1.
            If Wpoziomu > 1 Then
                Wpoziomu -= 1
            End If

            doTrzechRazySztuka = 0
        End If

        ' Przesunpanel gets 1 on every draw; after a miss the caller first passes -2, so these
        ' calls follow the same +1/-2 steps as the streak counter.
        If Application.OpenForms().OfType(Of dzien6)().Any Then
            dzien6.dzien6_zadanie1.Przesunpanel(1)

        ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any Then
            losowe_treningi.TreningMentalny_GraWkolory.Przesunpanel(1)
        Else
            gra_w_kolory.Przesunpanel(1)
        End If

        losowaLista.Clear()

        Dim ostatnie As Integer = 0

        ' 0 To poziom gives poziom + 1 entries, e.g. four for level 3. The length uses the
        ' parameter, which is the level from before any change made above.
        For i = 0 To poziom
            Dim losowanie As Integer = 0
            ' The upper bound of Random.Next is exclusive, so the values are 1 to 9.
            losowanie = randomNum.Next(1, 10)

            ' Draws again until the value differs from the previous one, so 4,7,4 can occur but
            ' 4,4 cannot. ostatnie starts at 0, which Next never returns, so the first entry is
            ' unrestricted.
            If losowanie = ostatnie Then
                Do While losowanie = ostatnie
                    losowanie = randomNum.Next(1, 10)
                Loop
            End If

            losowaLista.Add(losowanie)
            ostatnie = losowanie
        Next

    End Sub


    ''' <summary>
    ''' Handles one click. A correct click only records it; the round ends on a miss or once the
    ''' click count equals the sequence length.
    ''' </summary>
    Sub sprawdzLiczbe(liczba As Integer, ByRef _label_ilosc As Label, ByRef _zyc As Label)

        listaUzytkownika.Add(liczba)

        ' The n-th click is compared with the n-th entry of the sequence.
        If losowaLista(listaUzytkownika.Count - 1) = liczba Then

        Else
            ' Miss: a life is lost and the panel turns red before either game over or a fresh
            ' sequence.
            Me.enableMouseClickPanel = False

            zycia -= 1

            _zyc.Text = zycia.ToString

            If Application.OpenForms().OfType(Of dzien6)().Any Then
                dzien6.dzien6_zadanie1.TableLayoutPanel2_nieRes.BackColor = Color.Red

                ' Game over shows the end panel with the floored score and empties both lists,
                ' then leaves before any redraw.
                If zycia <= 0 Then
                    dzien6.dzien6_zadanie1.createEndPanel(Math.Floor(Wpunkty))
                    dzien6.dzien6_zadanie1.Panel10_nieRes.Enabled = True

                    listaUzytkownika.Clear()
                    losowaLista.Clear()
                    Exit Sub
                End If

                ' Minus 2 here plus 1 in losujKolory: a streak of 0 becomes -1 and lowers the
                ' level; a streak of 1 or 2 becomes 0 or 1 and keeps it.
                doTrzechRazySztuka -= 2

                dzien6.dzien6_zadanie1.Przesunpanel(-2)

                listaUzytkownika.Clear()
                losowaLista.Clear()

                ' The new sequence replaces the one that was missed; the timer interval is then
                ' recomputed for the possibly changed level.
                losujKolory(Wpoziomu)

                dzien6.dzien6_zadanie1.podswietlanie = 0
                dzien6.dzien6_zadanie1.podswietlZgas = True

                If Wpoziomu * 10 >= 400 Then
                    dzien6.dzien6_zadanie1.Timer1.Interval = 100
                Else
                    dzien6.dzien6_zadanie1.Timer1.Interval = 500 - (Wpoziomu * 10)
                End If

                ' Repaints so the red shows, blocks the UI thread for 500 ms, then processes
                ' pending messages again before the colours are reset.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()

                _label_ilosc.Text = "1"

                ' Restores the neutral grey background after the red flash.
                dzien6.dzien6_zadanie1.TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)

                dzien6.dzien6_zadanie1.Panel10_nieRes.BackColor = Color.LightSkyBlue
                dzien6.dzien6_zadanie1.Timer1.Start()
            ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any Then
                losowe_treningi.TreningMentalny_GraWkolory.TableLayoutPanel2_nieRes.BackColor = Color.Red

                If zycia <= 0 Then
                    losowe_treningi.TreningMentalny_GraWkolory.createEndPanel(Math.Floor(Wpunkty))
                    losowe_treningi.TreningMentalny_GraWkolory.Panel10_nieRes.Enabled = True

                    listaUzytkownika.Clear()
                    losowaLista.Clear()
                    Exit Sub
                End If

                doTrzechRazySztuka -= 2

                losowe_treningi.TreningMentalny_GraWkolory.Przesunpanel(-2)

                listaUzytkownika.Clear()
                losowaLista.Clear()

                losujKolory(Wpoziomu)

                losowe_treningi.TreningMentalny_GraWkolory.podswietlanie = 0
                losowe_treningi.TreningMentalny_GraWkolory.podswietlZgas = True

                If Wpoziomu * 10 >= 400 Then
                    losowe_treningi.TreningMentalny_GraWkolory.Timer1.Interval = 100
                Else
                    losowe_treningi.TreningMentalny_GraWkolory.Timer1.Interval = 500 - (Wpoziomu * 10)
                End If

                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()

                _label_ilosc.Text = "1"

                losowe_treningi.TreningMentalny_GraWkolory.TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)

                losowe_treningi.TreningMentalny_GraWkolory.Panel10_nieRes.BackColor = Color.LightSkyBlue
                losowe_treningi.TreningMentalny_GraWkolory.Timer1.Start()
            Else
                gra_w_kolory.TableLayoutPanel2_nieRes.BackColor = Color.Red

                If zycia <= 0 Then
                    ' On the gra_w_kolory form, game over goes through PrzydzielPunkty with the
                    ' floored score.
                    gra_w_kolory.PrzydzielPunkty(Math.Floor(Wpunkty))
                    gra_w_kolory.Panel10_nieRes.Enabled = True

                    listaUzytkownika.Clear()
                    losowaLista.Clear()
                    Exit Sub
                End If

                ' Same streak arithmetic as in the dzien6 branch.
                doTrzechRazySztuka -= 2

                gra_w_kolory.Przesunpanel(-2)

                listaUzytkownika.Clear()
                losowaLista.Clear()

                losujKolory(Wpoziomu)

                gra_w_kolory.podswietlanie = 0
                gra_w_kolory.podswietlZgas = True

                If Wpoziomu * 10 >= 400 Then
                    gra_w_kolory.Timer1.Interval = 100
                Else
                    gra_w_kolory.Timer1.Interval = 500 - (Wpoziomu * 10)
                End If

                ' Same pause as in the dzien6 branch: the red stays visible for half a second.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()

                _label_ilosc.Text = "1"

                gra_w_kolory.TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)

                gra_w_kolory.Panel10_nieRes.BackColor = Color.LightSkyBlue
                gra_w_kolory.Timer1.Start()
            End If

        End If

        ' After a miss the click list is empty while the new sequence has at least two entries, so
        ' this block runs only when a whole sequence was repeated correctly.
        If Application.OpenForms().OfType(Of dzien6)().Any Then
            If listaUzytkownika.Count = losowaLista.Count Then
                ' "/" is floating division, so level 3 adds 1.5, and two such rounds show 3. It
                ' uses the level from before losujKolory may raise it.
                Wpunkty += (Wpoziomu / 2)

                Me.enableMouseClickPanel = False

                ' Green marks a cleared round, just as red marks a miss.
                dzien6.dzien6_zadanie1.TableLayoutPanel2_nieRes.BackColor = Color.LightGreen


                listaUzytkownika.Clear()
                losowaLista.Clear()

                losujKolory(Wpoziomu)


                dzien6.dzien6_zadanie1.podswietlanie = 0
                dzien6.dzien6_zadanie1.podswietlZgas = True

                If Wpoziomu * 10 >= 400 Then
                    dzien6.dzien6_zadanie1.Timer1.Interval = 100
                Else
                    dzien6.dzien6_zadanie1.Timer1.Interval = 500 - (Wpoziomu * 10)
                End If

                ' Holds the green for 500 ms, the same way as the red flash after a miss.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()

                _label_ilosc.Text = "1"

                dzien6.dzien6_zadanie1.TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)

                dzien6.dzien6_zadanie1.Panel10_nieRes.BackColor = Color.LightSkyBlue
                dzien6.dzien6_zadanie1.Timer1.Start()

                iloscRozegranychGier += 1
                ' Only the floored score is shown; the fraction is kept in Wpunkty.
                dzien6.dzien6_zadanie1.Label13_nieRes.Text = Math.Floor(Wpunkty).ToString

            End If
        ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any Then
            If listaUzytkownika.Count = losowaLista.Count Then

                ' Same scoring as the dzien6 branch, against the losowe_treningi form.
                Wpunkty += (Wpoziomu / 2)

                Me.enableMouseClickPanel = False
                losowe_treningi.TreningMentalny_GraWkolory.TableLayoutPanel2_nieRes.BackColor = Color.LightGreen


                listaUzytkownika.Clear()
                losowaLista.Clear()

                losujKolory(Wpoziomu)

                losowe_treningi.TreningMentalny_GraWkolory.podswietlanie = 0
                losowe_treningi.TreningMentalny_GraWkolory.podswietlZgas = True

                If Wpoziomu * 10 >= 400 Then
                    losowe_treningi.TreningMentalny_GraWkolory.Timer1.Interval = 100
                Else
                    losowe_treningi.TreningMentalny_GraWkolory.Timer1.Interval = 500 - (Wpoziomu * 10)
                End If

                ' Pause before the next sequence is shown.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()

                _label_ilosc.Text = "1"

                losowe_treningi.TreningMentalny_GraWkolory.TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)

                losowe_treningi.TreningMentalny_GraWkolory.Panel10_nieRes.BackColor = Color.LightSkyBlue
                losowe_treningi.TreningMentalny_GraWkolory.Timer1.Start()

                iloscRozegranychGier += 1
                losowe_treningi.TreningMentalny_GraWkolory.Label13_nieRes.Text = Math.Floor(Wpunkty).ToString

            End If
        Else
            If listaUzytkownika.Count = losowaLista.Count Then

                ' Same scoring as the dzien6 branch, against the standalone form.
                Wpunkty += (Wpoziomu / 2)

                Me.enableMouseClickPanel = False
                gra_w_kolory.TableLayoutPanel2_nieRes.BackColor = Color.LightGreen


                listaUzytkownika.Clear()
                losowaLista.Clear()

                losujKolory(Wpoziomu)

                gra_w_kolory.podswietlanie = 0
                gra_w_kolory.podswietlZgas = True

                If Wpoziomu * 10 >= 400 Then
                    gra_w_kolory.Timer1.Interval = 100
                Else
                    gra_w_kolory.Timer1.Interval = 500 - (Wpoziomu * 10)
                End If

                ' Pause before the next sequence is shown.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()

                _label_ilosc.Text = "1"

                gra_w_kolory.TableLayoutPanel2_nieRes.BackColor = Color.FromArgb(240, 240, 240)

                gra_w_kolory.Panel10_nieRes.BackColor = Color.LightSkyBlue
                gra_w_kolory.Timer1.Start()

                iloscRozegranychGier += 1
                ' The standalone form's score label shows the floored total.
                gra_w_kolory.Label13_nieRes.Text = Math.Floor(Wpunkty).ToString

            End If
        End If

    End Sub
End Class
