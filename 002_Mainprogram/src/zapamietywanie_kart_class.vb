''' <summary>
''' Runs a two-phase card memory exercise on panels that belong to a host form. przygotujKarty
''' builds a deck whose size grows with the level and shuffles images and names together. leftClick
''' and rightClick, wired by generujKarty to panel1 and panel3, page forward and back through the
''' deck, and showing the last card enables the start button. zaczynamy then starts recall: it fills
''' a container with up to ten card panels, one named "prawda" holding the next card in shuffled
''' order; pan_Click or pan_ButClick scores each pick, advances licznikKart and calls reorganizuj to
''' rebuild the row after every hit, and the last hit hands the score to the host form. licznikKart
''' is shared by both phases, and the host form is the first listed type found in
''' Application.OpenForms, reached through its default instance for names, Timer1, zaruj and the
''' end-of-game call. The calls must come in the order generujKarty, przygotujKarty, zaczynamy,
''' because each later step reads fields that the earlier one sets.
''' </summary>
Public Class zapamietywanie_kart_Class
    ''' <summary>
    ''' zasoby supplies the per-suit image lists (listaKart_serca, listaKart_dzwonki,
    ''' listaKart_zyro, listaKart_wino) and the back images in listaKart_rewers; generujKarty calls
    ''' its Generujkarty before any of these lists is indexed.
    ''' </summary>
    Dim zasoby As New Zasoby

    ''' <summary>
    ''' panel2 carries the face of the current card, while panel1 and panel3 carry a
    ''' listaKart_rewers image (index 0 or 1) or nothing, depending on how many cards lie on each
    ''' side of the current one.
    ''' </summary>
    Dim panel1 As Panel
        Dim panel2 As Panel
        Dim panel3 As Panel
    ''' <summary>
    ''' The two DoPrzetasowania lists hold the deck in suit order and the two PoPrzetasowaniu lists
    ''' hold it shuffled. Each pair is parallel, so one index selects an image and its name
    ''' together, and every add must go to both lists of a pair.
    ''' </summary>
    Dim kartyDoPrzetasowania As New List(Of System.Drawing.Bitmap)
    Dim nazwyDoPrzetasowania As New List(Of String)
    Public kartyPoPrzetasowaniu As New List(Of System.Drawing.Bitmap)
    Dim nazwyPoPrzetasowania As New List(Of String)
    ''' <summary>
    ''' Holds one flag per unshuffled card and marks which indexes the shuffle in przygotujKarty has
    ''' already drawn; it must have exactly as many entries as kartyDoPrzetasowania.
    ''' </summary>
    Dim Bezpowtorzen As New List(Of Boolean)
    ''' <summary>
    ''' A single Random instance serves the shuffle, the distractor draws and the choice of the
    ''' target slot.
    ''' </summary>
    Dim RandomNum As New Random()
    ''' <summary>
    ''' Stored by przygotujKarty, disabled there and by zaczynamy, and enabled only by leftClick
    ''' when the last card is shown.
    ''' </summary>
    Dim startButton As Button
    Public nazwyKart As New List(Of String)
    ''' <summary>
    ''' Shows the name of whichever card panel2 currently displays, in both phases.
    ''' </summary>
    Dim labelDlaNazw As Label
    ''' <summary>
    ''' Scale factor received by zaczynamy and kept for reorganizuj; each answer panel measures 94
    ''' by 141 multiplied by it.
    ''' </summary>
    Dim _proc As Double = 1
    ''' <summary>
    ''' While memorizing, this counts the cards shown so far, so panel2 holds card licznikKart - 1.
    ''' zaczynamy resets it to 0, and during recall it is the index of the next card to find, which
    ''' also equals the number of hits.
    ''' </summary>
    Dim licznikKart As Integer
    ''' <summary>
    ''' Holds the panels of the current answer row so that reorganizuj can dispose them before it
    ''' builds the next row.
    ''' </summary>
    Public listaPaneli As New List(Of Panel)
    ''' <summary>
    ''' labelzPunktami and panellosowania are set only by zaczynamy and read by reorganizuj, so a
    ''' rebuild before zaczynamy has run has no container to fill.
    ''' </summary>
    Dim labelzPunktami As Label
    Dim panellosowania As Panel
    ''' <summary>
    ''' Recall score: a hit adds 1 through pan_Click or 2 through pan_ButClick, and a miss subtracts
    ''' 1 while the score is above 0.
    ''' </summary>
    Dim punkty As Integer
    ''' <summary>
    ''' Loads the resources and subscribes panel1 to forward paging and panel3 to backward paging;
    ''' _panel2 gets no handler. Each call adds another subscription, so a second call with the same
    ''' panels makes a single click run its step twice.
    ''' </summary>
    Public Sub generujKarty(ByRef _panel1 As Panel, ByRef _panel2 As Panel, ByRef _panel3 As Panel)
        zasoby.Generujkarty()
        AddHandler _panel1.Click, AddressOf Panel1_Click
        AddHandler _panel3.Click, AddressOf Panel3_Click
    End Sub
    ''' <summary>
    ''' Builds and shuffles a fresh deck and puts the panels into their starting state. It must run
    ''' before zaczynamy, which reads the panels, labelDlaNazw and startButton stored here. All
    ''' lists are cleared first, so a repeat call starts from an empty deck instead of appending to
    ''' the previous one.
    ''' </summary>
    Public Sub przygotujKarty(ByVal lewel As Integer, ByRef _panel1 As Panel, ByRef _panel2 As Panel, ByRef _panel3 As Panel, ByRef _button As Button, ByRef _labelDlaNazw As Label)

        Bezpowtorzen.Clear()
        kartyDoPrzetasowania.Clear()
        nazwyDoPrzetasowania.Clear()
        kartyPoPrzetasowaniu.Clear()
        nazwyPoPrzetasowania.Clear()
        startButton = _button
        startButton.Enabled = False

        panel1 = _panel1
        panel2 = _panel2
        panel3 = _panel3
        labelDlaNazw = _labelDlaNazw

        ' The dealt count is the shifted level plus one, at most 52. For example, level 10 becomes 14
        ' and deals 13 from listaKart_serca plus 2 from listaKart_dzwonki, 15 cards. A shifted
        ' level above 52 matches no branch and deals nothing.
        lewel = lewel + 4

        ' Each loop below appends one card image, its name at the same position and a False
        ' shuffle flag. If none of the listed forms is open, no name is added, the name list falls
        ' behind the image list and the lookup by index in the shuffle fails, so one of those
        ' forms must be open.
        If lewel <= 12 Then

            ' The bound is inclusive, so a shifted level of 4 (input 0) deals indexes 0 to 4 of
            ' listaKart_serca, five cards.
            For i As Integer = 0 To lewel
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(i))
                ' Forms are probed in a fixed order and the first open one supplies the name
                ' through its default instance. The probe order differs between the suit loops, so
                ' if two host forms are open, different suits can take their names from different
                ' forms.
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_Serca_Nazwy(i))
                End If

                Bezpowtorzen.Add(False)
            Next


        ElseIf lewel > 12 And lewel <= 25 Then
            ' Shifted levels 13 to 25 take all 13 cards of listaKart_serca (indexes 0 to 12) and
            ' then lewel - 12 cards of listaKart_dzwonki; at 25 that is 13 + 13 = 26 cards.
            For i As Integer = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_Serca_Nazwy(i))
                End If

                Bezpowtorzen.Add(False)
            Next
            ' The inclusive bound lewel - 13 yields lewel - 12 cards: a shifted level of 13 takes
            ' index 0 only, and 20 takes indexes 0 to 7.
            For i As Integer = 0 To lewel - 13
                kartyDoPrzetasowania.Add(zasoby.listaKart_dzwonki(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_dzwonki_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next


        ElseIf lewel > 25 And lewel <= 38 Then
            ' Shifted levels 26 to 38 take both full suits and then lewel - 25 cards of
            ' listaKart_zyro; at 38 that is 26 + 13 = 39 cards.
            For i As Integer = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_Serca_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
            For i As Integer = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_dzwonki(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_dzwonki_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
            For i As Integer = 0 To lewel - 26
                kartyDoPrzetasowania.Add(zasoby.listaKart_zyro(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_zyro_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
        ElseIf lewel > 38 And lewel <= 52 Then
            ' Shifted levels 39 to 52 take three full suits and then cards from listaKart_wino.
            For i As Integer = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_Serca_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_Serca_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
            For i As Integer = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_dzwonki(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_dzwonki_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_dzwonki_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
            For i As Integer = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_zyro(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_zyro_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_zyro_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
            ' At a shifted level of 52, lewel - 39 is 13 and Math.Min lowers it to 12, so indexes
            ' 0 to 12 are taken and the deck reaches 52 cards; at 40 only indexes 0 and 1 are
            ' taken.
            For i As Integer = 0 To Math.Min(lewel - 39, 12)
                kartyDoPrzetasowania.Add(zasoby.listaKart_wino(i))
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    nazwyDoPrzetasowania.Add(zapamietywanie_kart.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    nazwyDoPrzetasowania.Add(dzien17.dzien17_zadanie6.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    nazwyDoPrzetasowania.Add(dzien29.dzien29_zadanie6.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    nazwyDoPrzetasowania.Add(dzien27.dzien27_zadanie6.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    nazwyDoPrzetasowania.Add(dzien25.dzien25_zadanie6.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    nazwyDoPrzetasowania.Add(dzien23.dzien23_zadanie6.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    nazwyDoPrzetasowania.Add(dzien21.dzien21_zadanie6.Karty_Wino_Nazwy(i))
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    nazwyDoPrzetasowania.Add(dzien19.dzien19_zadanie6.Karty_Wino_Nazwy(i))
                End If
                Bezpowtorzen.Add(False)
            Next
        End If

        ' The shuffle draws random indexes and keeps only those not yet flagged, so each card is
        ' taken exactly once and the loop ends after iloscKart keeps. An empty deck skips the
        ' loop. Draws that hit taken slots are simply repeated, which makes the loop longer as the
        ' deck grows.
        Dim iloscKart As Integer = kartyDoPrzetasowania.Count
        Dim k As Integer = 0
        Dim mojnumer As Integer
        While k < iloscKart
            ' Random.Next(0, iloscKart) returns 0 to iloscKart - 1, which covers every index of
            ' the deck.
            mojnumer = RandomNum.Next(0, iloscKart)
            If Bezpowtorzen(mojnumer) = False Then
                Bezpowtorzen(mojnumer) = True
                k += 1
                ' The image and the name come from the same index mojnumer, so the two shuffled
                ' lists stay parallel.
                kartyPoPrzetasowaniu.Add(kartyDoPrzetasowania(mojnumer))
                nazwyPoPrzetasowania.Add(nazwyDoPrzetasowania(mojnumer))
            End If
        End While

        ' Starting state: panel1 shows back image 1, panel2 and panel3 are empty, and a counter of
        ' 0 means the first forward click shows card 0.
        panel1.BackgroundImage = zasoby.listaKart_rewers(1)
        panel2.BackgroundImage = Nothing
        panel3.BackgroundImage = Nothing
        licznikKart = 0
    End Sub
    ''' <summary>
    ''' This handler is subscribed by generujKarty; the paging logic sits in leftClick so that it
    ''' can also be called directly.
    ''' </summary>
    Public Sub Panel1_Click(sender As Object, e As EventArgs)
        leftClick()
    End Sub
    ''' <summary>
    ''' Shows the next card and its name in panel2, then advances licznikKart; the branch depends on
    ''' how many cards remain. Trace with 5 cards: counters 0, 1 and 2 take the first branch,
    ''' counter 3 shows card 3 and sets panel1 to back 0, counter 4 shows the last card, clears
    ''' panel1 and enables start, and at counter 5 a click changes nothing.
    ''' </summary>
    Public Sub leftClick()
        panel3.Enabled = True
        If licznikKart < kartyPoPrzetasowaniu.Count - 2 Then
            panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
            labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart)
            ' panel3 reflects the cards behind the one now shown: it is left empty at counter 0,
            ' gets back 0 at counter 1 (one card behind) and back 1 from counter 2 onward.
            If licznikKart = 1 Then
                panel3.BackgroundImage = zasoby.listaKart_rewers(0)
            ElseIf licznikKart > 1 And licznikKart < kartyPoPrzetasowaniu.Count - 1 Then
                panel3.BackgroundImage = zasoby.listaKart_rewers(1)
            End If
            licznikKart += 1
        ElseIf licznikKart = kartyPoPrzetasowaniu.Count - 2 Then
            panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
            labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart)
            panel1.BackgroundImage = zasoby.listaKart_rewers(0)
            licznikKart += 1
        ElseIf licznikKart = kartyPoPrzetasowaniu.Count - 1 Then
            startButton.Enabled = True
            panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
            labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart)
            panel1.BackgroundImage = Nothing
            licznikKart += 1
        Else
        End If
    End Sub
    Public Sub Panel3_Click(sender As Object, e As EventArgs)
        rightClick()
    End Sub
    ''' <summary>
    ''' Steps back one card. Because licznikKart counts the cards shown, the face after the
    ''' decrement is card licznikKart - 1; for example, 5 drops to 4 and card 3 is shown. At counter
    ''' 1 or 0 nothing matches, so the player cannot step back past the first card.
    ''' </summary>
    Public Sub rightClick()
        panel1.Enabled = True
        ' panel1 gets back 0 when exactly one unseen card lies ahead (counter n - 1 after the
        ' decrement) and back 1 otherwise, matching what leftClick sets going forward; panel3 is
        ' left unchanged in this branch.
        If licznikKart > 3 Then
            licznikKart -= 1
            panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
            labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
            If licznikKart = kartyPoPrzetasowaniu.Count - 1 Then
                panel1.BackgroundImage = zasoby.listaKart_rewers(0)
            Else
                panel1.BackgroundImage = zasoby.listaKart_rewers(1)
            End If

        ElseIf licznikKart = 3 Then
            ' Moving back to card 1 leaves one card behind it, so panel3 shows back 0.
            licznikKart -= 1
            panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
            labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
            panel3.BackgroundImage = zasoby.listaKart_rewers(0)
        ElseIf licznikKart = 2 Then
            ' Moving back to card 0 leaves nothing behind it, so panel3 is cleared.
            licznikKart -= 1
            panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
            labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
            panel3.BackgroundImage = Nothing
        Else
        End If
    End Sub

    ''' <summary>
    ''' Starts recall: resets the score and counter, locks the paging panels and the start button,
    ''' and fills _panel with a row whose target is the card at licznikKart (index 0 here). _panel,
    ''' _label and proc are kept in fields because reorganizuj rebuilds the row with them after each
    ''' hit.
    ''' </summary>
    Public Sub zaczynamy(ByRef _panel As Panel, ByRef _label As Label, proc As Double)
        _label.Text = "0"
        licznikKart = 0
        _proc = proc
        labelzPunktami = _label
        ' The paging panels are disabled so that leftClick and rightClick cannot move licznikKart
        ' while it tracks recall progress.
        panel1.Enabled = False
        panel2.Enabled = False
        panel3.Enabled = False
        panel2.BackgroundImage = Nothing
        startButton.Enabled = False
        panellosowania = _panel
        listaPaneli.Clear()
        ' Clearing both the container and listaPaneli drops any row left over from an earlier
        ' round.
        _panel.Controls.Clear()
        ' These local flags are separate from the Bezpowtorzen field and mark which shuffled
        ' indexes this row already uses.
        Dim bezpowtorzen As New List(Of Boolean)
        Dim listaprzypadkowa As New List(Of Integer)
        Dim copypanelamargin As Integer

        For i As Integer = 0 To kartyPoPrzetasowaniu.Count - 1
            bezpowtorzen.Add(False)
        Next

        ' The target index is flagged first so that it cannot be drawn as a distractor.
        bezpowtorzen(licznikKart) = True

        copypanelamargin = 0
        ' With 9 or fewer cards, every other card becomes a distractor (n - 1 of them). With more,
        ' 9 distinct distractors are drawn from the n - 1 non-target cards, so the row has 10
        ' panels; with 15 cards, for example, 9 of the other 14 are used.
        If kartyPoPrzetasowaniu.Count <= 9 Then
            While copypanelamargin < kartyPoPrzetasowaniu.Count - 1
                Dim mojnumber As Integer
                mojnumber = RandomNum.Next(0, kartyPoPrzetasowaniu.Count)
                If bezpowtorzen(mojnumber) = False Then
                    listaprzypadkowa.Add(mojnumber)
                    bezpowtorzen(mojnumber) = True
                    copypanelamargin += 1
                End If

            End While
        Else
            ' More than 9 cards leaves at least 9 untaken non-target indexes, so this loop can
            ' collect its 9.
            While copypanelamargin < 9
                Dim mojnumber As Integer = RandomNum.Next(0, kartyPoPrzetasowaniu.Count)
                If bezpowtorzen(mojnumber) = False Then
                    listaprzypadkowa.Add(mojnumber)
                    bezpowtorzen(mojnumber) = True
                    copypanelamargin += 1
                End If

            End While
        End If

        Dim i2 As Integer
        Dim i3 As Integer = 0
        If kartyPoPrzetasowaniu.Count <= 9 Then
            MsgBox(kartyPoPrzetasowaniu.Count.ToString)
            ' Random.Next excludes its upper bound, so the target lands only in slots 0 to Count -
            ' 2, never the last one; the rebuild in reorganizuj does the same.
            i2 = RandomNum.Next(0, kartyPoPrzetasowaniu.Count - 1)
            ' The slot equal to i2 holds the target and is named "prawda", which is how the click
            ' handlers recognize a hit. Every other slot takes the next distractor from
            ' listaprzypadkowa in draw order and is named "pan" plus its slot number.
            For i As Integer = 0 To kartyPoPrzetasowaniu.Count - 1
                Dim panel As New Panel
                ' Sizes are scaled by proc and converted to whole pixels; a proc of 1.5 gives 141
                ' by 212, because 211.5 rounds to the even 212.
                panel.Size = New Size(94 * proc, 141 * proc)
                ' x is negative and moves 10 * proc further left per slot: with proc 1, slot 0
                ' starts at -94 and slot 3 at -124, all at y 10, so the row begins left of the
                ' container's edge.
                panel.Location = New Point(-94 * proc - 10 * proc * i, 10 * proc)
                If i = i2 Then
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    ' kartyPoPrzetasowaniu(licznikKart) is the next card in the order shown while
                    ' memorizing, so cards must be found in that order.
                    panel.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    panel.Name = "prawda"
                Else
                    ' i3 advances only on distractor slots, so it reads listaprzypadkowa from
                    ' index 0 upward wherever the target sits.
                    panel.BackgroundImage = kartyPoPrzetasowaniu(listaprzypadkowa(i3))
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    i3 += 1
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.Name = "pan" & i.ToString
                End If
                ' Every panel, target or not, goes to pan_Click, and only the Name tells them
                ' apart.
                AddHandler panel.Click, AddressOf pan_Click
                listaPaneli.Add(panel)
                _panel.Controls.Add(panel)

            Next
        Else
            ' Random.Next(0, 9) yields 0 to 8, so with ten slots the target never lands in slot 9.
            i2 = RandomNum.Next(0, 9)
            ' Slots 0 to 9 make ten panels: the target plus the 9 drawn distractors, so i3 ends at
            ' 9.
            For i As Integer = 0 To 9
                Dim panel As New Panel
                panel.Size = New Size(94 * proc, 141 * proc)
                panel.Location = New Point(-94 * proc - 10 * proc * i, 10 * proc)
                If i = i2 Then
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    panel.Name = "prawda"
                Else
                    panel.BackgroundImage = kartyPoPrzetasowaniu(listaprzypadkowa(i3))
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    i3 += 1
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.Name = "pan" & i.ToString
                End If
                AddHandler panel.Click, AddressOf pan_Click
                listaPaneli.Add(panel)
                _panel.Controls.Add(panel)
            Next
        End If
        ' Once the row exists, Timer1 on the first host form found open is started; reorganizuj
        ' starts it again after each rebuild.
        If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
            zapamietywanie_kart.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            dzien17.dzien17_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            dzien19.dzien19_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
            dzien21.dzien21_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
            dzien27.dzien27_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie6.Timer1.Start()
        End If


        ' The score resets after the row and the timer are set up; the label was already set to 0
        ' at the top.
        punkty = 0
    End Sub
    ''' <summary>
    ''' Handles a pick made by panel name instead of a click: it searches _panel's children for
    ''' nazwa, blanks that panel and scores it like pan_Click, except that a hit is worth 2 points.
    ''' No match changes nothing. The For Each casts each child to Panel, so _panel must hold only
    ''' panels, as the rows built here do.
    ''' </summary>
    Public Sub pan_ButClick(ByVal nazwa As String, ByRef _panel As Panel)
        For Each c As Panel In _panel.Controls
            If c.Name = nazwa Then
                c.BackgroundImage = Nothing
                If c.Name = "prawda" Then
                    ' Before the first card is found, every child of panel2 is hidden; the For
                    ' Each casts each child to Label, so panel2 must contain only labels.
                    If licznikKart = 0 Then
                        For Each c4 As Label In panel2.Controls
                            c4.Visible = False
                        Next
                    End If
                    ' The first DoEvents lets the blanked panel repaint before the 100 ms pause,
                    ' so the cleared card is visible before the row is replaced.
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                    Application.DoEvents()
                    punkty += 2
                    labelzPunktami.Text = punkty.ToString
                    ' licznikKart moves to the next card, panel2 shows the card just found with
                    ' its name, and panel1 goes from empty to back 0 to back 1 as found cards
                    ' accumulate.
                    If licznikKart >= 0 And licznikKart < kartyPoPrzetasowaniu.Count - 2 Then
                        licznikKart += 1
                        panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
                        labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
                        If licznikKart = 1 Then
                            panel1.BackgroundImage = Nothing
                        ElseIf licznikKart = 2 Then
                            panel1.BackgroundImage = zasoby.listaKart_rewers(0)
                        Else
                            panel1.BackgroundImage = zasoby.listaKart_rewers(1)
                        End If
                        ' reorganizuj clears and disposes the controls this loop is walking, so
                        ' the method returns at once instead of continuing over the emptied
                        ' collection.
                        reorganizuj()
                        Exit Sub
                    ElseIf licznikKart = kartyPoPrzetasowaniu.Count - 2 Then
                        licznikKart += 1
                        panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
                        labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
                        panel3.BackgroundImage = zasoby.listaKart_rewers(0)
                        reorganizuj()
                        Exit Sub
                    ElseIf licznikKart = kartyPoPrzetasowaniu.Count - 1 Then
                        ' The final hit ends the game without a rebuild, leaving the last row in
                        ' place.
                        licznikKart += 1
                        panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
                        labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
                        panel3.BackgroundImage = Nothing
                        If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                            zapamietywanie_kart.Panel5.Enabled = False
                            zapamietywanie_kart.PrzydzielPunkty(punkty)
                        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                            losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Panel5.Enabled = False
                            losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                            dzien17.dzien17_zadanie6.Panel5.Enabled = False
                            dzien17.dzien17_zadanie6.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                            dzien29.dzien29_zadanie6.Panel5.Enabled = False
                            dzien29.dzien29_zadanie6.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                            dzien27.dzien27_zadanie6.Panel5.Enabled = False
                            dzien27.dzien27_zadanie6.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                            dzien25.dzien25_zadanie6.Panel5.Enabled = False
                            dzien25.dzien25_zadanie6.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                            dzien23.dzien23_zadanie6.Panel5.Enabled = False
                            dzien23.dzien23_zadanie6.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                            dzien21.dzien21_zadanie6.Panel5.Enabled = False
                            dzien21.dzien21_zadanie6.createEndPanel(punkty)
                        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                            dzien19.dzien19_zadanie6.Panel5.Enabled = False
                            dzien19.dzien19_zadanie6.createEndPanel(punkty)
                        End If
                        Exit Sub
                    End If
                Else
                    ' A miss subtracts a point only while punkty is above 0.
                    If punkty > 0 Then
                        punkty -= 1
                        labelzPunktami.Text = punkty.ToString
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Click handler on every row panel, so sender must be one of them. A hit scores 1 and
    ''' advances; a miss costs 1 point while the score is above 0. The clicked panel's image is
    ''' cleared either way, so a missed distractor stays blank until the next rebuild.
    ''' </summary>
    Public Sub pan_Click(sender As Object, e As EventArgs)
        CType(sender, Panel).BackgroundImage = Nothing
        If CType(sender, Panel).Name = "prawda" Then
            If licznikKart = 0 Then
                For Each c4 As Label In panel2.Controls
                    c4.Visible = False
                Next
            End If
            Application.DoEvents()
            Threading.Thread.Sleep(100)
            Application.DoEvents()
            punkty += 1
            labelzPunktami.Text = punkty.ToString
            ' With n cards and licznikKart at k: below n - 2 the row is rebuilt for card k + 1, at
            ' n - 2 it is rebuilt for the last card, and at n - 1 the game ends. Trace with 5
            ' cards: hits at 0, 1 and 2 rebuild, the hit at 3 rebuilds for card 4, and the hit at
            ' 4 ends the game.
            If licznikKart >= 0 And licznikKart < kartyPoPrzetasowaniu.Count - 2 Then
                licznikKart += 1
                panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
                labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
                ' panel1 stays empty after the first find because that card is shown in panel2,
                ' gets back 0 after the second find and back 1 from the third.
                If licznikKart = 1 Then
                    panel1.BackgroundImage = Nothing
                ElseIf licznikKart = 2 Then
                    panel1.BackgroundImage = zasoby.listaKart_rewers(0)
                Else
                    panel1.BackgroundImage = zasoby.listaKart_rewers(1)
                End If
                reorganizuj()
            ElseIf licznikKart = kartyPoPrzetasowaniu.Count - 2 Then
                licznikKart += 1
                panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
                labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
                ' panel3 drops to back 0 when one card is left to find.
                panel3.BackgroundImage = zasoby.listaKart_rewers(0)
                reorganizuj()
            ElseIf licznikKart = kartyPoPrzetasowaniu.Count - 1 Then
                ' On the last hit panel3 is cleared, and the first host form found open has its
                ' Panel5 disabled and receives punkty through PrzydzielPunkty on
                ' zapamietywanie_kart or createEndPanel on the others.
                licznikKart += 1
                panel2.BackgroundImage = kartyPoPrzetasowaniu(licznikKart - 1)
                labelDlaNazw.Text = nazwyPoPrzetasowania(licznikKart - 1)
                panel3.BackgroundImage = Nothing
                If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
                    zapamietywanie_kart.Panel5.Enabled = False
                    zapamietywanie_kart.PrzydzielPunkty(punkty)
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Panel5.Enabled = False
                    losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    dzien17.dzien17_zadanie6.Panel5.Enabled = False
                    dzien17.dzien17_zadanie6.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    dzien19.dzien19_zadanie6.Panel5.Enabled = False
                    dzien19.dzien19_zadanie6.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
                    dzien21.dzien21_zadanie6.Panel5.Enabled = False
                    dzien21.dzien21_zadanie6.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
                    dzien23.dzien23_zadanie6.Panel5.Enabled = False
                    dzien23.dzien23_zadanie6.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
                    dzien25.dzien25_zadanie6.Panel5.Enabled = False
                    dzien25.dzien25_zadanie6.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
                    dzien27.dzien27_zadanie6.Panel5.Enabled = False
                    dzien27.dzien27_zadanie6.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    dzien29.dzien29_zadanie6.Panel5.Enabled = False
                    dzien29.dzien29_zadanie6.createEndPanel(punkty)
                End If
            Else
            End If
        Else
            If punkty > 0 Then
                punkty -= 1
                labelzPunktami.Text = punkty.ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the answer row for the card now at licznikKart, using the container, scale and
    ''' score label kept by zaczynamy, so zaczynamy must run first. It calls the host form's zaruj,
    ''' disposes the old row, repeats zaczynamy's row construction and restarts Timer1. Callers
    ''' reach it only with licznikKart at most n - 1, which keeps the target flag below in range.
    ''' </summary>
    Private Sub reorganizuj()
        If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
            zapamietywanie_kart.zaruj()
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            dzien17.dzien17_zadanie6.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie6.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
            dzien27.dzien27_zadanie6.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie6.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie6.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
            dzien21.dzien21_zadanie6.zaruj()
        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            dzien19.dzien19_zadanie6.zaruj()
        End If
        ' Disposing the previous row's panels frees their window handles before the list and the
        ' container are emptied.
        For Each staryPanel As Panel In listaPaneli
            staryPanel.Dispose()
        Next
        listaPaneli.Clear()
        panellosowania.Controls.Clear()
        Dim bezpowtorzen As New List(Of Boolean)
        Dim listaprzypadkowa As New List(Of Integer)
        Dim copypanelamargin As Integer

        For i As Integer = 0 To kartyPoPrzetasowaniu.Count - 1
            bezpowtorzen.Add(False)
        Next

        ' Only the target is excluded, so distractors can include cards already found. With 12
        ' cards and licznikKart at 5, for example, the 9 distractors come from indexes 0 to 4 and
        ' 6 to 11.
        bezpowtorzen(licznikKart) = True

        copypanelamargin = 0
        ' With 9 or fewer cards every non-target card is drawn, so each rebuilt row shows the
        ' whole deck in a new random order.
        If kartyPoPrzetasowaniu.Count <= 9 Then
            While copypanelamargin < kartyPoPrzetasowaniu.Count - 1
                Dim mojnumber As Integer
                mojnumber = RandomNum.Next(0, kartyPoPrzetasowaniu.Count)
                If bezpowtorzen(mojnumber) = False Then
                    listaprzypadkowa.Add(mojnumber)
                    bezpowtorzen(mojnumber) = True
                    copypanelamargin += 1
                End If

            End While
        Else
            While copypanelamargin < 9
                Dim mojnumber As Integer = RandomNum.Next(0, kartyPoPrzetasowaniu.Count)
                If bezpowtorzen(mojnumber) = False Then
                    listaprzypadkowa.Add(mojnumber)
                    bezpowtorzen(mojnumber) = True
                    copypanelamargin += 1
                End If

            End While
        End If

        Dim i2 As Integer
        Dim i3 As Integer = 0
        If kartyPoPrzetasowaniu.Count <= 9 Then
            ' As in the first row, the target stays out of the last slot.
            i2 = RandomNum.Next(0, kartyPoPrzetasowaniu.Count - 1)
            For i As Integer = 0 To kartyPoPrzetasowaniu.Count - 1
                Dim panel As New Panel
                ' Size and position use the stored _proc, so a rebuilt row keeps the scale that
                ' was given to zaczynamy.
                panel.Size = New Size(94 * _proc, 141 * _proc)
                panel.Location = New Point(-94 * _proc - 10 * _proc * i, 10 * _proc)
                If i = i2 Then
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    panel.Name = "prawda"
                Else
                    panel.BackgroundImage = kartyPoPrzetasowaniu(listaprzypadkowa(i3))
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    i3 += 1
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.Name = "pan" & i.ToString
                End If
                AddHandler panel.Click, AddressOf pan_Click
                listaPaneli.Add(panel)
                panellosowania.Controls.Add(panel)
            Next
        Else
            ' As in the first row, slot 9 of a ten-panel row cannot receive the target.
            i2 = RandomNum.Next(0, 9)
            For i As Integer = 0 To 9
                Dim panel As New Panel
                panel.Size = New Size(94 * _proc, 141 * _proc)
                panel.Location = New Point(-94 * _proc - 10 * _proc * i, 10 * _proc)
                If i = i2 Then
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.BackgroundImage = kartyPoPrzetasowaniu(licznikKart)
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    panel.Name = "prawda"
                Else
                    panel.BackgroundImage = kartyPoPrzetasowaniu(listaprzypadkowa(i3))
                    panel.BackgroundImageLayout = ImageLayout.Stretch
                    i3 += 1
                    panel.BackColor = Color.FromArgb(105, 184, 255)
                    panel.Name = "pan" & i.ToString
                End If
                AddHandler panel.Click, AddressOf pan_Click
                listaPaneli.Add(panel)
                panellosowania.Controls.Add(panel)
            Next
        End If
        If Application.OpenForms.OfType(Of zapamietywanie_kart).Any Then
            zapamietywanie_kart.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TechnikiPamieciowe_ZapamietywanieKart.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            dzien17.dzien17_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            dzien19.dzien19_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
            dzien21.dzien21_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
            dzien27.dzien27_zadanie6.Timer1.Start()
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie6.Timer1.Start()
        End If


    End Sub
End Class
