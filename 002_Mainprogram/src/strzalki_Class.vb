''' <summary>
''' Runs rounds of an arrow-matching grid game on a WinForms panel. GenerujGlownyKwadrat builds a
''' grid of 50-pixel tiles with one target tile of a randomly drawn arrow kind, then two 2 ms timers
''' reveal the tiles from both ends toward the middle. When a reveal timer stops it sets blokada,
''' and only then do the four direction handlers score a press by comparing their fixed kind (0 to
''' 3) with wybranaopcja. A hit adds points that grow with hits and level, and a miss deducts a
''' level-scaled penalty. Either result clears blokada and starts Timer1, which waits 400 ms and
''' rebuilds the grid from arguments saved by the last call, so GenerujGlownyKwadrat must run once
''' from outside before any handler or timer has state to use.
''' </summary>
Public Class strzalki_Class

    Dim rand As New Random
    Dim zasoby As New Zasoby

    ''' <summary>
    ''' Each non-target tile paired with the kind 0 to 3 first drawn for it; the target tile is kept
    ''' only in wybranypanel.
    ''' </summary>
    Dim mojalistaWylosowanych As New List(Of Tuple(Of Panel, Integer))
    Dim wybranypanel As Panel
    ''' <summary>
    ''' Kind of the target arrow, 0 to 3; each direction handler compares it with its own fixed
    ''' kind.
    ''' </summary>
    Dim wybranaopcja As Integer

    ''' <summary>
    ''' Delay between an answer and the next grid; its tick rebuilds and then stops it, so it fires
    ''' once per answer.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 400}
    ''' <summary>
    ''' Timers 2 and 3 each reveal one tile per tick, from the front and the back of
    ''' listapaneliDopojawienia respectively.
    ''' </summary>
    Private WithEvents Timer2 As New Timer With {.Interval = 2}
    Private WithEvents Timer3 As New Timer With {.Interval = 2}

    ''' <summary>
    ''' Grid container from the last GenerujGlownyKwadrat call, kept so Timer1 can repeat the call.
    ''' </summary>
    Dim wybranypa As Panel
    ''' <summary>
    ''' Current level: it widens the grid, scales both rewards and penalties, and rises by one after
    ''' every tenth hit.
    ''' </summary>
    Public aktualnylewl As Integer
    ''' <summary>
    ''' Score kept as Double so fractional rewards accumulate; the label shows only its floor.
    ''' </summary>
    Public punkty As Double = 0

    ''' <summary>
    ''' These keep the remaining GenerujGlownyKwadrat arguments for Timer1's rebuild.
    ''' </summary>
    Dim labelpubliczny As Label
    Dim panel1 As Panel
    Dim zmiennaglobalna As Integer
    ''' <summary>
    ''' Every tile of the current grid in creation order, column by column, which is the order the
    ''' reveal timers walk.
    ''' </summary>
    Dim listapaneliDopojawienia As New List(Of Panel)
    Dim liczydlo1 As Integer
    Dim liczydlo2 As Integer
    ''' <summary>
    ''' True only while an answer is accepted. It is set when a reveal timer stops and cleared by a
    ''' new grid and by each scored answer, so presses during the 400 ms pause are ignored.
    ''' </summary>
    Dim blokada As Boolean

    ''' <summary>
    ''' One overlay per direction handler, laid over the pressed button's panel in green or red, and
    ''' hidden again at the start of the next grid.
    ''' </summary>
    Dim panus1 As New Panel
    Dim panus2 As New Panel
    Dim panus3 As New Panel
    Dim panus4 As New Panel

    ''' <summary>
    ''' Hits counted toward the next level; a miss does not reset it, so it counts hits since the
    ''' last level-up rather than a streak.
    ''' </summary>
    Public do10razysztuka As Integer = 0

    ''' <summary>
    ''' Builds a new round: it discards the previous tiles, sizes and centres the grid, places one
    ''' target and the distractors, then starts the reveal. pan1's top edge and zmienna bound the
    ''' vertical space the grid may fill.
    ''' </summary>
    Public Sub GenerujGlownyKwadrat(ByRef panelGlowny As Panel, ByVal lewel As Integer, ByRef lab As Label, ByRef pan1 As Panel, ByVal zmienna As Integer)
        ' Overlays from the last answer stay visible through the 400 ms pause and are hidden only
        ' here.
        panus1.Visible = False
        panus2.Visible = False
        panus3.Visible = False
        panus4.Visible = False

        labelpubliczny = lab
        ' Old tiles are disposed before the list is cleared, so tiles from earlier rounds do not
        ' accumulate.
        For Each stary As Panel In listapaneliDopojawienia
            stary.Dispose()
        Next
        listapaneliDopojawienia.Clear()
        aktualnylewl = lewel
        panel1 = pan1
        zmiennaglobalna = zmienna
        ' Refreshes zasoby's four arrow image lists before any tile picks from them.
        zasoby.generujListeStrzalek()
        panelGlowny.Visible = False
        mojalistaWylosowanych.Clear()
        panelGlowny.Controls.Clear()
        wybranypa = panelGlowny

        ' The grid grows by one column and one row per level; level 0 gives 4 by 5 tiles.
        Dim ile_wszerz As Integer = 4 + lewel
        Dim ile_wwysz As Integer = 5 + lewel

        ' Caps are in whole 50-pixel cells. With pan1 at Y 500 and zmienna 100, floor(400 / 50) =
        ' 8 rows, so level 3's 8 requested rows fit exactly, while a 300-pixel-wide parent cuts
        ' level 3's 7 columns to 6.
        Dim do_ilu_powinny_dojsc_klocki_wysokosc As Integer = Math.Floor((pan1.Location.Y - zmienna) / 50)
        Dim do_ilu_powinny_dojsc_klocki_szerokosc As Integer = Math.Floor(panelGlowny.Parent.Width / 50)

        If ile_wwysz > do_ilu_powinny_dojsc_klocki_wysokosc Then
            ile_wwysz = do_ilu_powinny_dojsc_klocki_wysokosc
        End If
        If ile_wszerz > do_ilu_powinny_dojsc_klocki_szerokosc Then
            ile_wszerz = do_ilu_powinny_dojsc_klocki_szerokosc
        End If

        panelGlowny.Size = New Size(ile_wszerz * 50, ile_wwysz * 50)

        ' Centres horizontally in the parent and vertically within the band from zmienna down to
        ' pan1's top; with the numbers above, the grid is 300 by 400 and lands at (0, 100).
        panelGlowny.Location = New Point((panelGlowny.Parent.Width - panelGlowny.Width) / 2, (((pan1.Location.Y - zmienna - panelGlowny.Height) / 2)) + zmienna)

        ' Cell of the target tile.
        Dim losowyX As Integer = rand.Next(0, ile_wszerz)
        Dim losowyY As Integer = rand.Next(0, ile_wwysz)

        ' Kind 0 to 3 selects listastrzalek_lewe, _prawe, _gora or _dol, and matches strzalkaLewo,
        ' strzalkaorawo, strzalkagora or strzalkadol respectively.
        Dim wylosowano_rodzaj As Integer = rand.Next(0, 4)
        wybranaopcja = wylosowano_rodzaj


        ' x is the outer loop, so tiles are created and listed column by column: tile (x, y) sits
        ' at index x * ile_wwysz + y.
        For x = 0 To ile_wszerz - 1
            For y = 0 To ile_wwysz - 1
                ' Every tile starts hidden with a random semi-transparent colour; the reveal
                ' timers show it later.
                Dim panel_ As New Panel

                If y = losowyY And x = losowyX Then
                    With panel_
                        .Size = New Size(50, 50)
                        .BorderStyle = BorderStyle.FixedSingle
                        .Location = New Point(50 * x, 50 * y)
                        .Visible = False
                        .BackColor = Color.FromArgb(100, rand.Next(0, 255), rand.Next(0, 255), rand.Next(0, 255))
                    End With

                    If wylosowano_rodzaj = 0 Then
                        panel_.BackgroundImage = zasoby.listastrzalek_lewe(rand.Next(0, zasoby.listastrzalek_lewe.Count))
                    ElseIf wylosowano_rodzaj = 1 Then
                        panel_.BackgroundImage = zasoby.listastrzalek_prawe(rand.Next(0, zasoby.listastrzalek_prawe.Count))
                    ElseIf wylosowano_rodzaj = 2 Then
                        panel_.BackgroundImage = zasoby.listastrzalek_gora(rand.Next(0, zasoby.listastrzalek_gora.Count))
                    ElseIf wylosowano_rodzaj = 3 Then
                        panel_.BackgroundImage = zasoby.listastrzalek_dol(rand.Next(0, zasoby.listastrzalek_dol.Count))
                    End If
                    ' Remembered so the handlers can colour the target green or red.
                    wybranypanel = panel_
                Else
                    With panel_
                        .Size = New Size(50, 50)
                        .BorderStyle = BorderStyle.FixedSingle
                        .Location = New Point(50 * x, 50 * y)
                        .Visible = False
                        .BackColor = Color.FromArgb(100, rand.Next(0, 255), rand.Next(0, 255), rand.Next(0, 255))
                    End With
                    ' A distractor whose drawn kind equals the target's kind gets no image at all,
                    ' so no distractor carries an arrow of the target's kind.
                    Dim jaki_rodzaj As Integer = rand.Next(0, 4)

                    If jaki_rodzaj = 0 Then
                        If Not jaki_rodzaj = wylosowano_rodzaj Then
                            panel_.BackgroundImage = zasoby.listastrzalek_lewe(rand.Next(0, zasoby.listastrzalek_lewe.Count))
                        End If
                    ElseIf jaki_rodzaj = 1 Then
                        If Not jaki_rodzaj = wylosowano_rodzaj Then
                            panel_.BackgroundImage = zasoby.listastrzalek_prawe(rand.Next(0, zasoby.listastrzalek_prawe.Count))
                        End If
                    ElseIf jaki_rodzaj = 2 Then
                        If Not jaki_rodzaj = wylosowano_rodzaj Then
                            panel_.BackgroundImage = zasoby.listastrzalek_gora(rand.Next(0, zasoby.listastrzalek_gora.Count))
                        End If
                    ElseIf jaki_rodzaj = 3 Then
                        If Not jaki_rodzaj = wylosowano_rodzaj Then
                            panel_.BackgroundImage = zasoby.listastrzalek_dol(rand.Next(0, zasoby.listastrzalek_dol.Count))
                        End If
                    End If
                    ' Only distractors enter this list, so the loops below and the fading in the
                    ' handlers never touch the target.
                    mojalistaWylosowanych.Add(Tuple.Create(Of Panel, Integer)(panel_, jaki_rodzaj))
                End If
                listapaneliDopojawienia.Add(panel_)
                panelGlowny.Controls.Add(panel_)
            Next
        Next

        ' Flags which distractors the four loops below have already used, so no tile is picked
        ' twice.
        Dim listachecked As New List(Of Boolean)
        For i = 0 To mojalistaWylosowanych.Count - 1
            listachecked.Add(False)
        Next

        Dim wybrane As Integer = 0
        ' Each loop takes two distinct unused distractors and gives them an arrow of one fixed
        ' kind, so every non-target kind appears at least twice. For the target's kind, the two
        ' tiles are only marked and keep what they had. The four loops need eight distinct
        ' distractors, so the grid must hold at least nine tiles or they cannot finish.
        Do
            Dim wylosowane As Integer = rand.Next(0, listachecked.Count)
            If listachecked(wylosowane) = False Then
                listachecked(wylosowane) = True
                If Not wylosowano_rodzaj = 0 Then
                    mojalistaWylosowanych(wylosowane).Item1.BackgroundImage = zasoby.listastrzalek_lewe(rand.Next(0, zasoby.listastrzalek_lewe.Count))
                End If
                wybrane += 1
            End If
            If wybrane = 2 Then
                Exit Do
            End If
        Loop

        wybrane = 0
        Do
            Dim wylosowane As Integer = rand.Next(0, listachecked.Count)
            If listachecked(wylosowane) = False Then
                listachecked(wylosowane) = True
                If Not wylosowano_rodzaj = 1 Then
                    mojalistaWylosowanych(wylosowane).Item1.BackgroundImage = zasoby.listastrzalek_prawe(rand.Next(0, zasoby.listastrzalek_prawe.Count))
                End If
                wybrane += 1
            End If
            If wybrane = 2 Then
                Exit Do
            End If
        Loop

        wybrane = 0
        Do
            Dim wylosowane As Integer = rand.Next(0, listachecked.Count)
            If listachecked(wylosowane) = False Then
                listachecked(wylosowane) = True
                If Not wylosowano_rodzaj = 2 Then
                    mojalistaWylosowanych(wylosowane).Item1.BackgroundImage = zasoby.listastrzalek_gora(rand.Next(0, zasoby.listastrzalek_gora.Count))
                End If
                wybrane += 1
            End If
            If wybrane = 2 Then
                Exit Do
            End If
        Loop

        wybrane = 0
        ' After this last loop, the target is still the only tile with an arrow of its kind.
        Do
            Dim wylosowane As Integer = rand.Next(0, listachecked.Count)
            If listachecked(wylosowane) = False Then
                listachecked(wylosowane) = True
                If Not wylosowano_rodzaj = 3 Then
                    mojalistaWylosowanych(wylosowane).Item1.BackgroundImage = zasoby.listastrzalek_dol(rand.Next(0, zasoby.listastrzalek_dol.Count))
                End If
                wybrane += 1
            End If
            If wybrane = 2 Then
                Exit Do
            End If
        Loop

        ' Only the container becomes visible here; its tiles stay hidden until the timers reveal
        ' them.
        panelGlowny.Visible = True
        ' The counters start at both ends of the tile list, and blokada stays False until a reveal
        ' timer finishes.
        liczydlo1 = 0
        liczydlo2 = listapaneliDopojawienia.Count - 1
        blokada = False
        Timer2.Start()
        Timer3.Start()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Shows tiles from index 0 up to floor(Count / 2) inclusive; with 20 or 21 tiles, that is
        ' 0 to 10.
        If liczydlo1 > Math.Floor(listapaneliDopojawienia.Count / 2) Then
            Timer2.Stop()
            ' Either timer finishing opens input, so answers may be accepted while the other timer
            ' is still revealing.
            blokada = True
        Else
            listapaneliDopojawienia(liczydlo1).Visible = True
            liczydlo1 += 1
        End If
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Shows tiles from the last index down to ceil(Count / 2). With 20 tiles that is 19 to 10,
        ' so index 10 is shown by both timers; with 21 tiles it is 20 to 11, meeting Timer2 with
        ' no overlap.
        If liczydlo2 < Math.Ceiling(listapaneliDopojawienia.Count / 2) Then
            Timer3.Stop()
            blokada = True
        Else
            listapaneliDopojawienia(liczydlo2).Visible = True
            liczydlo2 -= 1
        End If
    End Sub

    ''' <summary>
    ''' Scores a press for kind 0. It counts only if the passed panel is enabled and blokada is set,
    ''' and pan also receives the green or red overlay.
    ''' </summary>
    Public Sub strzalkaLewo(ByRef pan As Panel)
        If pan.Enabled = True Then
            If blokada Then
                If wybranaopcja = 0 Then
                    For i = 0 To mojalistaWylosowanych.Count - 1
                        ' Keeps each distractor's colour but drops its alpha to 10, fading them
                        ' all so the target stands out.
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next
                    wybranypanel.BackColor = Color.Green

                    panus1.Dock = DockStyle.Fill
                    panus1.BackColor = Color.FromArgb(100, Color.Green)
                    panus1.Visible = True
                    wybranypanel.BackColor = Color.Green
                    pan.Controls.Add(panus1)
                    do10razysztuka += 1
                    ' The reward grows with hits since the last level-up: at level 2 the third hit
                    ' adds 3 / 5 * 2 = 1.2, and the tenth adds 4.
                    punkty += ((do10razysztuka / 5) * aktualnylewl)
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    ' The tenth hit raises the level, which Timer1's rebuild then uses for a
                    ' larger grid.
                    If do10razysztuka = 10 Then
                        aktualnylewl += 1
                        do10razysztuka = 0
                    End If

                Else

                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next

                    panus1.Dock = DockStyle.Fill
                    panus1.BackColor = Color.FromArgb(100, Color.Red)
                    panus1.Visible = True

                    ' A miss costs 0.3 per level, and the penalty is skipped entirely when it
                    ' would push the score below zero: at level 2, a score of 0.5 stays 0.5.
                    If (punkty - (0.3 * aktualnylewl)) >= 0 Then
                        punkty -= (0.3 * aktualnylewl)
                    End If
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    wybranypanel.BackColor = Color.Red
                    pan.Controls.Add(panus1)

                End If
                ' Clearing blokada before starting the 400 ms delay turns further presses into
                ' no-ops until the next grid is revealed.
                blokada = False
                Timer1.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scoring as strzalkaLewo, but for kind 1 with panus2 as the overlay.
    ''' </summary>
    Public Sub strzalkaorawo(ByRef pan As Panel)
        If pan.Enabled = True Then
            If blokada Then
                If wybranaopcja = 1 Then
                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next

                    panus2.Dock = DockStyle.Fill
                    panus2.BackColor = Color.FromArgb(100, Color.Green)
                    panus2.Visible = True
                    wybranypanel.BackColor = Color.Green
                    pan.Controls.Add(panus2)
                    do10razysztuka += 1
                    punkty += ((do10razysztuka / 5) * aktualnylewl)
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    If do10razysztuka = 10 Then
                        aktualnylewl += 1
                        do10razysztuka = 0
                    End If
                Else

                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next

                    panus2.Dock = DockStyle.Fill
                    panus2.BackColor = Color.FromArgb(100, Color.Red)
                    panus2.Visible = True

                    If (punkty - (0.3 * aktualnylewl)) >= 0 Then
                        punkty -= (0.3 * aktualnylewl)
                    End If
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    wybranypanel.BackColor = Color.Red
                    pan.Controls.Add(panus2)
                End If
                blokada = False
                Timer1.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scoring as strzalkaLewo, but for kind 2 with panus3 as the overlay.
    ''' </summary>
    Public Sub strzalkagora(ByRef pan As Panel)
        If pan.Enabled = True Then
            If blokada Then
                If wybranaopcja = 2 Then
                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next
                    wybranypanel.BackColor = Color.Green

                    panus3.Dock = DockStyle.Fill
                    panus3.BackColor = Color.FromArgb(100, Color.Green)
                    panus3.Visible = True
                    wybranypanel.BackColor = Color.Green
                    pan.Controls.Add(panus3)
                    do10razysztuka += 1
                    punkty += ((do10razysztuka / 5) * aktualnylewl)
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    If do10razysztuka = 10 Then
                        aktualnylewl += 1
                        do10razysztuka = 0
                    End If

                Else

                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next

                    panus3.Dock = DockStyle.Fill
                    panus3.BackColor = Color.FromArgb(100, Color.Red)
                    panus3.Visible = True


                    wybranypanel.BackColor = Color.Red
                    pan.Controls.Add(panus3)
                    If (punkty - (0.3 * aktualnylewl)) >= 0 Then
                        punkty -= (0.3 * aktualnylewl)
                    End If
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    wybranypanel.BackColor = Color.Red
                End If
                blokada = False
                Timer1.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scoring for kind 3 with panus4. The miss branch fades the distractors after adding the
    ''' overlay, which gives the same end state.
    ''' </summary>
    Public Sub strzalkadol(ByRef pan As Panel)
        If pan.Enabled = True Then
            If blokada Then
                If wybranaopcja = 3 Then
                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next
                    wybranypanel.BackColor = Color.Green

                    panus4.Dock = DockStyle.Fill
                    panus4.BackColor = Color.FromArgb(100, Color.Green)
                    panus4.Visible = True
                    wybranypanel.BackColor = Color.Green
                    pan.Controls.Add(panus4)
                    do10razysztuka += 1
                    punkty += ((do10razysztuka / 5) * aktualnylewl)
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    If do10razysztuka = 10 Then
                        aktualnylewl += 1
                        do10razysztuka = 0
                    End If
                Else

                    panus4.Dock = DockStyle.Fill
                    panus4.BackColor = Color.FromArgb(100, Color.Red)
                    panus4.Visible = True


                    wybranypanel.BackColor = Color.Red
                    pan.Controls.Add(panus4)
                    For i = 0 To mojalistaWylosowanych.Count - 1
                        mojalistaWylosowanych(i).Item1.BackColor = Color.FromArgb(10, mojalistaWylosowanych(i).Item1.BackColor)
                    Next

                    If (punkty - (0.3 * aktualnylewl)) >= 0 Then
                        punkty -= (0.3 * aktualnylewl)
                    End If
                    labelpubliczny.Text = Math.Floor(punkty).ToString

                    wybranypanel.BackColor = Color.Red

                End If
                blokada = False
                Timer1.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds with the saved arguments and the possibly raised aktualnylewl. The rebuild does not
    ''' touch Timer1, so stopping it here limits it to one rebuild per answer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        GenerujGlownyKwadrat(wybranypa, aktualnylewl, labelpubliczny, panel1, zmiennaglobalna)
        Timer1.Stop()
    End Sub

End Class
