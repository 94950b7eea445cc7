''' <summary>
''' Builds a visual matching round in Windows Forms. A random grid of colored and black cells fills
''' a main panel, and each of four answer panels gets a scaled copy: one exact, three with some
''' cells flipped. generujListekolorow must run first, because the grid and answer colors come from
''' its palette. GenerujGlownyKwadrat then lays out one round and starts four timers that reveal
''' cells from both ends of each label list toward the middle. Hover highlighting works only after a
''' reveal timer finishes, and clicking a cell scores its panel by the label name "prawda" or
''' "klamstwo", with a correct pick starting a half-second timer that reports to whichever hosting
''' form is open.
''' </summary>
Public Class dopasowywanie_Class
    ''' <summary>
    ''' Timers 1 and 4 reveal the main grid from the front and back of its label list; timers 2 and
    ''' 5 do the same for all four answer lists in step.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 2}
    Private WithEvents Timer2 As New Timer With {.Interval = 2}
    Private WithEvents Timer4 As New Timer With {.Interval = 2}
    Private WithEvents Timer5 As New Timer With {.Interval = 2}
    ''' <summary>
    ''' Filled by generujListekolorow with 10 distinct colors, each with alpha 100; the main grid
    ''' and every answer panel draw a color from it, so it must be non-empty before
    ''' GenerujGlownyKwadrat runs.
    ''' </summary>
    Public listaKolorow As New List(Of Color)
    Private randomNum As New Random
    ''' <summary>
    ''' Raised each time the win count in Timer3_Tick reaches six.
    ''' </summary>
    Private lewelStar As Integer = 0
    Private kontroler As Boolean = False

    ''' <summary>
    ''' Cell side in pixels for the answer panels, the smaller of the width-fit and height-fit
    ''' values computed in GenerujGlownyKwadrat.
    ''' </summary>
    Private inteligetnaWielkosc As Integer
    Private inteligetnaWielkosc2 As Integer
    Private aktualnyPoziom As Integer
    Private labelpubliczny As Label

    ''' <summary>
    ''' One entry per main-grid cell in column-major order (x outer, y inner), True for a colored
    ''' cell; prawda reads it and klamstwo copies and flips it, so index i names the same cell in
    ''' every grid.
    ''' </summary>
    Private lista1 As New List(Of Boolean)
    ''' <summary>
    ''' Index 0 to 3 of the answer panel that received the exact copy.
    ''' </summary>
    Private prawidlowy As Integer

    Private odp1, odp2, odp3, odp4 As Panel

    ''' <summary>
    ''' Main-grid labels in the same order as lista1; the two counters below walk it from the start
    ''' and from the end during the reveal.
    ''' </summary>
    Private listapanaelidoladnegowyswietlenia As New List(Of Label)
    Private listapanaelidoladnegowyswietlenia_liczydlo As Integer = 0
    Private listapanaelidoladnegowyswietlenia_liczydlo8 As Integer = 0

    ''' <summary>
    ''' This and the next three lists hold the labels of answer panels 1 to 4; all have the main
    ''' list's length, which Timer2 and Timer5 rely on when indexing them with shared counters.
    ''' </summary>
    Private listapanaelidoladnegowyswietlenia1 As New List(Of Label)
    Private listapanaelidoladnegowyswietlenia_liczydlo1 As Integer = 0
    Private listapanaelidoladnegowyswietlenia_liczydlo18 As Integer = 0

    Private listapanaelidoladnegowyswietlenia2 As New List(Of Label)

    Private listapanaelidoladnegowyswietlenia3 As New List(Of Label)
    Private listapanaelidoladnegowyswietlenia4 As New List(Of Label)

    ''' <summary>
    ''' Becomes True when any reveal timer stops; the hover handlers do nothing until then.
    ''' </summary>
    Private blokada As Boolean = False
    ''' <summary>
    ''' Count of correct picks since the last reset at six; klamstwo divides its flip count by this
    ''' value plus one, so decoys grow closer to the original as it rises.
    ''' </summary>
    Public trzechrazysztuka As Integer = 0
    ''' <summary>
    ''' Set by a correct click and read by Timer3_Tick; GenerujGlownyKwadrat clears it for each new
    ''' round.
    ''' </summary>
    Private wygrana As Boolean = False
    ''' <summary>
    ''' Running score; the score label shows it rounded down.
    ''' </summary>
    Public punkty As Double = 0



    ''' <summary>
    ''' Picks 10 of the 12 colors below without repeats: spr marks indices already taken, and the
    ''' loop keeps drawing from 0 to 11 until ten new ones are found, so the order is random and two
    ''' colors are left out on each call. It also keeps the score label for Label_click.
    ''' </summary>
    Public Sub generujListekolorow(ByRef labelpunktow As Label)
        labelpubliczny = labelpunktow
        listaKolorow.Clear()
        Dim licznikkolorow As Integer = 0

        Dim spr As New List(Of Boolean)

        For i = 0 To 11
            spr.Add(False)
        Next

        While licznikkolorow < 10
            Dim i = randomNum.Next(0, 12)
            If spr(i) = False Then
                spr(i) = True
                licznikkolorow += 1
                Select Case i
                    Case 0
                        listaKolorow.Add(Color.FromArgb(100, 255, 52, 62)) 'czerwony
                    Case 1
                        listaKolorow.Add(Color.FromArgb(100,  164, 164, 4)) 'zolty ciemny
                    Case 2
                        listaKolorow.Add(Color.FromArgb(100, 193, 52, 255)) 'fiolet
                    Case 3
                        listaKolorow.Add(Color.FromArgb(100,  210, 126, 90)) 'brazowy
                    Case 4
                        listaKolorow.Add(Color.FromArgb(100,  11, 118, 234)) 'niebieski
                    Case 5
                        listaKolorow.Add(Color.FromArgb(100,  255, 239, 52)) 'zolily
                    Case 6
                        listaKolorow.Add(Color.FromArgb(100,  116, 66, 189)) 'granatowy
                    Case 7
                        listaKolorow.Add(Color.FromArgb(100,  255, 146, 1)) 'pomaranczowy
                    Case 8
                        listaKolorow.Add(Color.FromArgb(100,  52, 255, 216))
                    Case 9
                        listaKolorow.Add(Color.FromArgb(100,  0, 204, 255))
                    Case 10
                        listaKolorow.Add(Color.FromArgb(100,  255, 52, 253)) 'rozowy
                    Case 11
                        listaKolorow.Add(Color.FromArgb(100,  80, 255, 52)) 'zielony
                End Select

            End If
        End While
    End Sub

    ''' <summary>
    ''' Disposes children from the last index down, because disposing a control removes it from its
    ''' parent's collection and a forward loop would skip items.
    ''' </summary>
    Private Sub usunKontrolki(pan As Panel)
        For i = pan.Controls.Count - 1 To 0 Step -1
            pan.Controls(i).Dispose()
        Next
        pan.Controls.Clear()
    End Sub

    ''' <summary>
    ''' Sets up one round on a grid of lewel+4 columns by lewel+3 rows; for lewel 1 that is 5 by 4,
    ''' so the main panel is 150 by 120 pixels at 30 pixels per cell. The main panel stays hidden
    ''' while its controls are rebuilt.
    ''' </summary>
    Public Sub GenerujGlownyKwadrat(ByRef panelGlowny As Panel, lewel As Integer, ByRef panelodp1 As Panel, ByRef panelodp2 As Panel, ByRef panelodp3 As Panel, ByRef panelodp4 As Panel, ByRef paneldoloka As Panel, stala As Integer)
        panelGlowny.Visible = False
        usunKontrolki(panelGlowny)
        usunKontrolki(panelodp1)
        usunKontrolki(panelodp2)
        usunKontrolki(panelodp3)
        usunKontrolki(panelodp4)

        aktualnyPoziom = lewel

        Dim szerokozk As Integer = lewel + 4
        Dim wysokozc As Integer = lewel + 3

        lista1.Clear()

        odp1 = panelodp1
        odp2 = panelodp2
        odp3 = panelodp3
        odp4 = panelodp4

        panelodp1.Visible = True
        panelodp2.Visible = True
        panelodp3.Visible = True
        panelodp4.Visible = True

        panelodp1.BackColor = Color.FromArgb(85, 164, 235)
        panelodp2.BackColor = Color.FromArgb(85, 164, 235)
        panelodp3.BackColor = Color.FromArgb(85, 164, 235)
        panelodp4.BackColor = Color.FromArgb(85, 164, 235)

        ' One palette color for all colored cells of the main grid, drawn at full opacity below.
        Dim kolorglownegpprostokata As Color = listaKolorow(randomNum.Next(0, listaKolorow.Count))

        panelGlowny.Size = New Size(szerokozk * 30, wysokozc * 30)
        ' Centers horizontally in the parent, and vertically in the band between stala and the top
        ' of paneldoloka, offset down by stala.
        panelGlowny.Location = New Point((panelGlowny.Parent.Width - panelGlowny.Width) / 2, (((paneldoloka.Location.Y - stala) - panelGlowny.Height) / 2) + stala)

        ' Compares the cell size that fits four panels across the parent with 50 pixels spare
        ' against the size that fits the rows with 10 pixels spare, and keeps the smaller. For a
        ' parent 850 by 200 at lewel 1: (800/4)/5 = 40 and 190/4 = 47.5 floored to 47, so cells
        ' are 40 pixels and each panel is 200 by 160.
        inteligetnaWielkosc = Math.Floor(((panelodp1.Parent.Width - 50) / 4) / szerokozk)
        inteligetnaWielkosc2 = Math.Floor((panelodp1.Parent.Height - 10) / wysokozc)
        If inteligetnaWielkosc2 < inteligetnaWielkosc Then
            inteligetnaWielkosc = inteligetnaWielkosc2
        End If

        panelodp1.Size = New Size(szerokozk * inteligetnaWielkosc, wysokozc * inteligetnaWielkosc)
        panelodp2.Size = New Size(szerokozk * inteligetnaWielkosc, wysokozc * inteligetnaWielkosc)
        panelodp3.Size = New Size(szerokozk * inteligetnaWielkosc, wysokozc * inteligetnaWielkosc)
        panelodp4.Size = New Size(szerokozk * inteligetnaWielkosc, wysokozc * inteligetnaWielkosc)

        ' Outer margin for the first and last panel; with the numbers above, (850 - 800 + 30)/4 =
        ' 20. The division yields a Double that is rounded when stored in the Integer.
        Dim przerwa As Integer = ((panelodp1.Parent.Width - (4 * panelodp1.Width)) + 30) / 4

        If Not (panelodp1.Height > panelodp1.Parent.Height) Then
            panelodp1.Location = New Point(przerwa, ((panelodp1.Parent.Height - panelodp1.Height) / 2))
            panelodp4.Location = New Point((panelodp1.Parent.Width - panelodp1.Width) - przerwa, ((panelodp1.Parent.Height - panelodp1.Height) / 2))

            ' Panels 2 and 3 split the leftover space between panels 1 and 4 into three equal
            ' gaps. Continuing the example, panel 4 sits at 850 - 200 - 20 = 630 and the leftover
            ' is 630 - 20 - 600 = 10, so panel 2 lands at 223 and panel 3 at 427.
            panelodp2.Location = New Point(panelodp1.Location.X + panelodp1.Width + ((panelodp4.Location.X - panelodp1.Location.X - (3 * panelodp1.Width)) / 3), ((panelodp1.Parent.Height - panelodp1.Height) / 2))
            panelodp3.Location = New Point(panelodp1.Location.X + (2 * panelodp1.Width) + ((2 * (panelodp4.Location.X - panelodp1.Location.X - (3 * panelodp1.Width))) / 3), (panelodp1.Parent.Height - panelodp1.Height) / 2)

        Else
            panelodp1.Location = New Point(przerwa, (5))
            panelodp4.Location = New Point((panelodp1.Parent.Width - panelodp1.Width) - przerwa, (5))

            panelodp2.Location = New Point(panelodp1.Location.X + panelodp1.Width + ((panelodp4.Location.X - panelodp1.Location.X - (3 * panelodp1.Width)) / 3), (5))
            panelodp3.Location = New Point(panelodp1.Location.X + (2 * panelodp1.Width) + ((2 * (panelodp4.Location.X - panelodp1.Location.X - (3 * panelodp1.Width))) / 3), (5))
        End If

        ' Resets the lists and forward counters for the reveal; the backward counters are set only
        ' after the grids are built, since they depend on the list length.
        listapanaelidoladnegowyswietlenia.Clear()
        listapanaelidoladnegowyswietlenia_liczydlo = 0

        listapanaelidoladnegowyswietlenia1.Clear()
        listapanaelidoladnegowyswietlenia_liczydlo1 = 0

        listapanaelidoladnegowyswietlenia2.Clear()

        listapanaelidoladnegowyswietlenia3.Clear()
        listapanaelidoladnegowyswietlenia4.Clear()


        ' Regenerates the whole grid until at least 4 cells are colored; each cell is colored with
        ' probability one half, and a rejected attempt disposes its labels and clears both
        ' parallel lists before retrying.
        While True
            ' x runs outer and y inner, so the list goes column by column; prawda and klamstwo
            ' loop in the same order so their indices line up with lista1.
            For x = 0 To szerokozk - 1
                For y = 0 To wysokozc - 1

                    Dim label As New Label
                    If randomNum.Next(0, 2) = 1 Then
                        With label
                            .AutoSize = False
                            .Size = New Size(30, 30)
                            .BackColor = Color.FromArgb(255, kolorglownegpprostokata)
                            .Location = New Point(30 * x, 30 * y)
                            .TextAlign = ContentAlignment.MiddleCenter
                            .Visible = False
                        End With
                        listapanaelidoladnegowyswietlenia.Add(label)
                        panelGlowny.Controls.Add(label)
                        lista1.Add(True)
                    Else
                        With label
                            .AutoSize = False
                            .Size = New Size(30, 30)
                            .BackColor = Color.FromArgb(255, Color.Black)
                            .Location = New Point(30 * x, 30 * y)
                            .TextAlign = ContentAlignment.MiddleCenter
                            .Visible = False
                        End With
                        listapanaelidoladnegowyswietlenia.Add(label)
                        panelGlowny.Controls.Add(label)
                        lista1.Add(False)
                    End If

                    AddHandler label.MouseEnter, AddressOf mouseEnterGlow
                    AddHandler label.MouseLeave, AddressOf mouseleaveGlow
                Next
            Next

            Dim licznik = 0
            For la = 0 To lista1.Count - 1
                If lista1(la) = True Then licznik += 1
            Next

            If licznik >= 4 Then Exit While

            usunKontrolki(panelGlowny)
            lista1.Clear()
            listapanaelidoladnegowyswietlenia.Clear()
        End While

        ' Exactly one panel gets the true copy; the other three each get a separately flipped copy
        ' with its own palette color.
        Dim ktory As Integer = randomNum.Next(0, 4)
        prawidlowy = ktory

        If ktory = 0 Then
            ' Width is passed as wiersze and height as kolumny, which matches the x-outer, y-inner
            ' order of the main grid.
            prawda(panelodp1, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia1)
        Else
            klamstwo(panelodp1, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia1)
        End If

        If ktory = 1 Then
            prawda(panelodp2, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia2)
        Else
            klamstwo(panelodp2, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia2)
        End If

        If ktory = 2 Then
            prawda(panelodp3, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia3)
        Else
            klamstwo(panelodp3, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia3)
        End If

        If ktory = 3 Then
            prawda(panelodp4, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia4)
        Else
            klamstwo(panelodp4, szerokozk, wysokozc, listapanaelidoladnegowyswietlenia4)
        End If


        ' Both backward counters start at the last index; the answer lists have the same count as
        ' the main list, so one value serves both.
        listapanaelidoladnegowyswietlenia_liczydlo8 = listapanaelidoladnegowyswietlenia.Count - 1
        listapanaelidoladnegowyswietlenia_liczydlo18 = listapanaelidoladnegowyswietlenia.Count - 1

        wygrana = False
        panelGlowny.Visible = True
        blokada = False

        ' All four reveals run together: Timer1 and Timer4 on the main grid, Timer2 and Timer5 on
        ' the answers.
        Timer1.Start()
        Timer4.Start()

        Timer2.Start()
        Timer5.Start()
    End Sub

    ''' <summary>
    ''' Reveals main cells from index 0 upward, one per tick, stopping after index floor(n/2). With
    ''' n = 20 it shows 0 to 10 while Timer4 shows 19 down to 10, so they meet and the middle cell
    ''' is set by both.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If listapanaelidoladnegowyswietlenia_liczydlo > Math.Floor(listapanaelidoladnegowyswietlenia.Count / 2) Then
            Timer1.Stop()

            blokada = True
        Else
            listapanaelidoladnegowyswietlenia(listapanaelidoladnegowyswietlenia_liczydlo).Visible = True
            listapanaelidoladnegowyswietlenia_liczydlo += 1
        End If
    End Sub
    ''' <summary>
    ''' Reveals from the end downward while the counter is at least ceil(n/2). With n = 21, Timer1
    ''' shows 0 to 10 and this shows 20 down to 11, covering each index once.
    ''' </summary>
    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        If listapanaelidoladnegowyswietlenia_liczydlo8 < Math.Ceiling(listapanaelidoladnegowyswietlenia.Count / 2) Then
            Timer4.Stop()

            blokada = True
        Else
            listapanaelidoladnegowyswietlenia(listapanaelidoladnegowyswietlenia_liczydlo8).Visible = True
            listapanaelidoladnegowyswietlenia_liczydlo8 -= 1
        End If
    End Sub

    ''' <summary>
    ''' Same forward walk as Timer1, but one counter reveals the matching cell in all four answer
    ''' panels on each tick, so they appear in lockstep; the bound uses the first list's count,
    ''' which equals the others'.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        If listapanaelidoladnegowyswietlenia_liczydlo1 > Math.Floor(listapanaelidoladnegowyswietlenia1.Count / 2) Then
            Timer2.Stop()
            blokada = True
        Else
            listapanaelidoladnegowyswietlenia1(listapanaelidoladnegowyswietlenia_liczydlo1).Visible = True
            listapanaelidoladnegowyswietlenia2(listapanaelidoladnegowyswietlenia_liczydlo1).Visible = True
            listapanaelidoladnegowyswietlenia3(listapanaelidoladnegowyswietlenia_liczydlo1).Visible = True
            listapanaelidoladnegowyswietlenia4(listapanaelidoladnegowyswietlenia_liczydlo1).Visible = True
            listapanaelidoladnegowyswietlenia_liczydlo1 += 1
        End If
    End Sub
    ''' <summary>
    ''' Backward counterpart of Timer2, mirroring Timer4 across all four answer lists.
    ''' </summary>
    Private Sub Timer5_Tick(sender As System.Object, e As System.EventArgs) Handles Timer5.Tick
        If listapanaelidoladnegowyswietlenia_liczydlo18 < Math.Ceiling(listapanaelidoladnegowyswietlenia1.Count / 2) Then
            Timer5.Stop()
            blokada = True
        Else
            listapanaelidoladnegowyswietlenia1(listapanaelidoladnegowyswietlenia_liczydlo18).Visible = True
            listapanaelidoladnegowyswietlenia2(listapanaelidoladnegowyswietlenia_liczydlo18).Visible = True
            listapanaelidoladnegowyswietlenia3(listapanaelidoladnegowyswietlenia_liczydlo18).Visible = True
            listapanaelidoladnegowyswietlenia4(listapanaelidoladnegowyswietlenia_liczydlo18).Visible = True
            listapanaelidoladnegowyswietlenia_liczydlo18 -= 1
        End If
    End Sub

    ''' <summary>
    ''' Builds a decoy: copies lista1, then flips ktoreZmienic distinct random cells, with lista3
    ''' marking cells already flipped so none is flipped twice. ktoreZmienic = ceil(wiersze /
    ''' (trzechrazysztuka + 1)); with wiersze 5 that is 5 flips at zero wins and ceil(5/3) = 2 at
    ''' two wins. At least one cell is always flipped, so a decoy never equals the original.
    ''' </summary>
    Private Sub klamstwo(ByRef pan As Panel, wiersze As Integer, kolumny As Integer, ByRef listapanaelidoladnegowyswietlenia99 As List(Of Label))
        Dim lista2 As New List(Of Boolean)
        For i = 0 To lista1.Count - 1
            lista2.Add(lista1(i))
        Next
        Dim lista3 As New List(Of Boolean)
        For i = 0 To lista1.Count - 1
            lista3.Add(False)
        Next
        Dim ktoreZmienic As Integer = Math.Ceiling(wiersze / (trzechrazysztuka + 1))

        Dim licznik As Integer = 0
        While True
            Dim ktoryZamienic = randomNum.Next(0, lista1.Count)
            If lista3(ktoryZamienic) = False Then
                lista3(ktoryZamienic) = True
                If lista2(ktoryZamienic) = True Then
                    lista2(ktoryZamienic) = False
                Else
                    lista2(ktoryZamienic) = True
                End If

                licznik += 1
            End If

            ' The loop ends because licznik rises by exactly one per new cell, and for lewel 0 or
            ' more the target of at most lewel+4 flips never exceeds the (lewel+4)(lewel+3) cells.
            If licznik = ktoreZmienic Then Exit While
        End While

        Dim licznik2 As Integer = 0
        Dim kolorPatala As Color = listaKolorow(randomNum.Next(0, listaKolorow.Count))
        For x = 0 To wiersze - 1
            For y = 0 To kolumny - 1
                Dim label As New Label
                ' Uses the same color mapping as prawda: cells True in the flipped copy are
                ' translucent black and the rest take this panel's palette color. Every label is
                ' named "klamstwo", so any click on this panel counts as wrong.
                If lista2(licznik2) Then
                    With label
                        .AutoSize = False
                        .Size = New Size(inteligetnaWielkosc, inteligetnaWielkosc)
                        .BackColor = Color.FromArgb(100, Color.Black)
                        .Cursor = Cursors.Hand
                        .Name = "klamstwo"
                        .Visible = False
                        .Location = New Point(inteligetnaWielkosc * x, inteligetnaWielkosc * y)
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With
                    listapanaelidoladnegowyswietlenia99.Add(label)
                    pan.Controls.Add(label)
                Else
                    With label
                        .AutoSize = False
                        .Size = New Size(inteligetnaWielkosc, inteligetnaWielkosc)
                        .BackColor = kolorPatala
                        .Name = "klamstwo"
                        .Visible = False
                        .Cursor = Cursors.Hand
                        .Location = New Point(inteligetnaWielkosc * x, inteligetnaWielkosc * y)
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With
                    pan.Controls.Add(label)
                    listapanaelidoladnegowyswietlenia99.Add(label)
                End If
                licznik2 += 1

                AddHandler label.Click, AddressOf Label_click
                AddHandler label.MouseEnter, AddressOf mouseEnterGlow
                AddHandler label.MouseLeave, AddressOf mouseleaveGlow

            Next
        Next
    End Sub


    ''' <summary>
    ''' Builds the exact copy: cells True in lista1 become translucent black and the others take one
    ''' palette color, so the shape matches the main grid while the colors differ. Every label is
    ''' named "prawda", which Label_click checks.
    ''' </summary>
    Private Sub prawda(ByRef pan As Panel, wiersze As Integer, kolumny As Integer, ByRef listapanaelidoladnegowyswietlenia99 As List(Of Label))
        Dim licznik As Integer = 0
        Dim kolorPatala As Color = listaKolorow(randomNum.Next(0, listaKolorow.Count))
        For x = 0 To wiersze - 1
            For y = 0 To kolumny - 1
                Dim label As New Label
                If lista1(licznik) = True Then
                    With label
                        .AutoSize = False
                        .Size = New Size(inteligetnaWielkosc, inteligetnaWielkosc)
                        .BackColor = Color.FromArgb(100, Color.Black)
                        .Name = "prawda"
                        .Visible = False

                        .Cursor = Cursors.Hand
                        .Location = New Point(inteligetnaWielkosc * x, inteligetnaWielkosc * y)
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With

                    pan.Controls.Add(label)
                    listapanaelidoladnegowyswietlenia99.Add(label)
                Else
                    With label
                        .AutoSize = False
                        .Size = New Size(inteligetnaWielkosc, inteligetnaWielkosc)
                        .BackColor = kolorPatala
                        .Name = "prawda"
                        .Visible = False

                        .Cursor = Cursors.Hand ' jak najedzie na label
                        .Location = New Point(inteligetnaWielkosc * x, inteligetnaWielkosc * y)
                        .TextAlign = ContentAlignment.MiddleCenter
                    End With

                    pan.Controls.Add(label)
                    listapanaelidoladnegowyswietlenia99.Add(label)
                End If

                AddHandler label.Click, AddressOf Label_click
                AddHandler label.MouseEnter, AddressOf mouseEnterGlow
                AddHandler label.MouseLeave, AddressOf mouseleaveGlow

                licznik += 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Alpha 100 marks the resting state. When the hovered cell has it and the reveal is done,
    ''' every cell in that panel is raised to alpha 225. Comparing with FromArgb(100, same color)
    ''' tests only the alpha, since the RGB part comes from the label itself.
    ''' </summary>
    Public Sub mouseEnterGlow(sender As Object, e As System.EventArgs)
        If DirectCast(sender, Label).BackColor = Color.FromArgb(100, DirectCast(sender, Label).BackColor) Then
            If blokada Then
                For Each lab As Label In DirectCast(sender, Label).Parent.Controls
                    lab.BackColor = Color.FromArgb(225, lab.BackColor)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reverses mouseEnterGlow: a panel at alpha 225 drops back to 100 when the pointer leaves one
    ''' of its cells.
    ''' </summary>
    Public Sub mouseleaveGlow(sender As Object, e As System.EventArgs)
        If DirectCast(sender, Label).BackColor = Color.FromArgb(225, DirectCast(sender, Label).BackColor) Then
            If blokada Then
                For Each lab As Label In DirectCast(sender, Label).Parent.Controls
                    lab.BackColor = Color.FromArgb(100, lab.BackColor)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scores the clicked panel by the label's Name. A correct pick turns the panel green, adds
    ''' aktualnyPoziom/2 and starts Timer3. A wrong pick turns it red and subtracts aktualnyPoziom/4
    ''' only if the score stays non-negative, so at level 2 that is +1 or -0.5. Both disable only
    ''' the clicked panel's cells; a wrong pick starts no timer, so the other panels stay clickable.
    ''' </summary>
    Public Sub Label_click(sender As Object, e As System.EventArgs)
        Dim abb As String = DirectCast(sender, Label).Name.ToString
        If abb = "prawda" Then
            DirectCast(sender, Label).Parent.BackColor = Color.Green
            For Each lab As Label In DirectCast(sender, Label).Parent.Controls
                lab.Enabled = False
            Next
            punkty += (aktualnyPoziom / 2)
            ' DoEvents lets the green color paint before the delay timer starts.
            Application.DoEvents()
            Timer3.Start()
            Application.DoEvents()
            wygrana = True
        Else
            DirectCast(sender, Label).Parent.BackColor = Color.Red
            For Each lab As Label In DirectCast(sender, Label).Parent.Controls
                lab.Enabled = False
            Next
            ' Below the penalty the score is left unchanged rather than clamped to zero, so 0.25
            ' at level 2 stays 0.25.
            If punkty - (aktualnyPoziom / 4) >= 0 Then
                punkty -= (aktualnyPoziom / 4)
            End If

        End If

        ' Shows the score rounded down, so halves and quarters add up unseen until they reach a
        ' whole number.
        labelpubliczny.Text = Math.Floor(punkty)
    End Sub


    ''' <summary>
    ''' One-shot 500 ms delay after a correct pick; it stops itself on the first tick.
    ''' </summary>
    Private WithEvents Timer3 As New Timer With {.Interval = 500}
    ''' <summary>
    ''' After a win the count rises; on reaching six it is reset to 0, lewelStar goes up and
    ''' reaktywacja gets True, otherwise False. The call goes to dopasowanie_form if one is open,
    ''' else to the instance held by losowe_treningi.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Timer3.Stop()

        If wygrana = True Then
            trzechrazysztuka += 1

            If trzechrazysztuka = 6 Then
                lewelStar += 1
                If Application.OpenForms.OfType(Of dopasowanie_form).Any Then
                    dopasowanie_form.reaktywacja(True)
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TreningMentalny_dopasowanie.reaktywacja(True)
                End If
                trzechrazysztuka = 0
            Else
                If Application.OpenForms.OfType(Of dopasowanie_form).Any Then
                    dopasowanie_form.reaktywacja(False)
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TreningMentalny_dopasowanie.reaktywacja(False)
                End If
            End If

        Else
            ' With no recorded win, the four answer panels are hidden before the host is called
            ' with False.
            odp1.Visible = False
            odp2.Visible = False
            odp3.Visible = False
            odp4.Visible = False
            If Application.OpenForms.OfType(Of dopasowanie_form).Any Then
                dopasowanie_form.reaktywacja(False)
            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                losowe_treningi.TreningMentalny_dopasowanie.reaktywacja(False)
            End If
        End If
    End Sub


End Class
