''' <summary>
''' Runs a card-memory exercise on WinForms panels. przygotujKarty takes a number of cards from the
''' resource suits according to the level, shuffles them together with their names, and lays them
''' out face up in a centred grid with a name box under each card. zaslon then turns every card face
''' down, wires up clicks and picks a random target, which is shown in the preview controls that
''' przygotujKarty stored. pan_Click handles each click: a hit scores a point and draws the next
''' undrawn target, and a miss deducts half a point and flips the card back. The shuffled lists,
''' panels, textboxes and target flags are index-aligned, each panel's Name holds that index, and
''' przygotujKarty must run before zaslon because later calls use the controls it creates and
''' stores.
''' </summary>
Public Class KartyPamieciowaGra

    ''' <summary>
    ''' One flag per candidate card, set True once the shuffle has taken that index, so each card is
    ''' copied into the shuffled lists exactly once.
    ''' </summary>
    Dim Bezpowtorzen As New List(Of Boolean)
    Dim kartyDoPrzetasowania As New List(Of Bitmap)
    Dim nazwyDoPrzetasowania As New List(Of String)
    Dim zasoby As New Zasoby
    ''' <summary>
    ''' Shuffled card images; entry i pairs with nazwyPoPrzetasowania(i), listaPaneli(i) and
    ''' listaTextboxow(i).
    ''' </summary>
    Public kartyPoPrzetasowaniu As New List(Of Bitmap)
    Dim RandomNum As New Random
    Public nazwyPoPrzetasowania As New List(Of String)
    Dim licznikKart As Integer
    Public listaPaneli As New List(Of Panel)
    Dim podglad As PictureBox
    Dim podgladNazwy As TextBox
    ''' <summary>
    ''' Kept as Double because a miss subtracts 0.5; the label shows the rounded value.
    ''' </summary>
    Dim punkty As Double
    Dim labelpunktow As Label
    Dim listaTextboxow As New List(Of TextBox)
    ''' <summary>
    ''' One flag per panel, set True once that index has been drawn as a target, so no card becomes
    ''' the target twice.
    ''' </summary>
    Dim listatrueFalse As New List(Of Boolean)

    ''' <summary>
    ''' Index of the current target card, compared against the clicked panel's Name. Locals of the
    ''' same name in startGry and ponowneLosowanie shadow it, so they write it through Me.
    ''' </summary>
    Dim wylosowana As Integer
    'METODY PUBLICZNE------------------------------------------------------------------------------------------------------------


    Public Sub generujKarty()
        zasoby.Generujkarty()
    End Sub


    ''' <summary>
    ''' Resets all per-round state, then fills, shuffles and lays out the cards. The preview box,
    ''' name box and score label are kept in fields so startGry, pan_Click and ponowneLosowanie can
    ''' update them later; proc scales card sizes and gaps.
    ''' </summary>
    Public Sub przygotujKarty(ByVal lewel As Integer, ByRef _panel1 As Panel, ByVal proc As Double, ByRef _podgladWylosowanej As PictureBox, ByRef _publictextbox As TextBox, ByRef _labelpunktow As Label)
        _panel1.Controls.Clear()
        Bezpowtorzen.Clear()
        kartyDoPrzetasowania.Clear()
        nazwyDoPrzetasowania.Clear()
        kartyPoPrzetasowaniu.Clear()
        nazwyPoPrzetasowania.Clear()
        listaPaneli.Clear()
        podglad = _podgladWylosowanej
        podgladNazwy = _publictextbox
        podglad.Image = Nothing
        podgladNazwy.Text = ""

        punkty = 0
        labelpunktow = _labelpunktow
        labelpunktow.Text = "0"

        lewel = lewel + 2 'Poprawka bo level mniej niż dwanaście wywala kod element tablicy ma mniej niż 0

        ' After the shift the deck holds lewel+1 cards while lewel is at most 52. For example,
        ' level 3 gives lewel 5 and hearts 0 to 5, which is six cards.
        If lewel <= 12 Then
            For a = 0 To lewel
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(a))
                ' Names come from whichever host form is open, with losowe_treningi checked first;
                ' every suit loop repeats the same check.
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_Serca_Nazwy(a))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_Serca_Nazwy(a))
                End If
                Bezpowtorzen.Add(False)
            Next
        ElseIf lewel > 12 And lewel <= 25 Then
            For a = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(a))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_Serca_Nazwy(a))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_Serca_Nazwy(a))
                End If
                Bezpowtorzen.Add(False)
            Next
            For b = 0 To lewel - 13
                kartyDoPrzetasowania.Add(zasoby.listaKart_dzwonki(b))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_dzwonki_Nazwy(b))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(b))
                End If
                Bezpowtorzen.Add(False)
            Next
        ElseIf lewel > 25 And lewel <= 38 Then
            For a = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(a))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_Serca_Nazwy(a))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_Serca_Nazwy(a))
                End If
                Bezpowtorzen.Add(False)
            Next
            For b = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_dzwonki(b))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_dzwonki_Nazwy(b))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(b))
                End If
                Bezpowtorzen.Add(False)
            Next
            For c = 0 To lewel - 26
                kartyDoPrzetasowania.Add(zasoby.listaKart_zyro(c))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_zyro_Nazwy(c))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_zyro_Nazwy(c))
                End If
                Bezpowtorzen.Add(False)
            Next
        ElseIf lewel > 38 And lewel <= 52 Then
            For a = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_serca(a))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_Serca_Nazwy(a))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_Serca_Nazwy(a))
                End If
                Bezpowtorzen.Add(False)
            Next
            For b = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_dzwonki(b))

                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_dzwonki_Nazwy(b))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(b))
                End If
                Bezpowtorzen.Add(False)
            Next
            For c = 0 To 12
                kartyDoPrzetasowania.Add(zasoby.listaKart_zyro(c))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_zyro_Nazwy(c))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_zyro_Nazwy(c))
                End If
                Bezpowtorzen.Add(False)
            Next
            ' Math.Min caps the last suit at 13 cards. For example, lewel 52 gives 39 + 13 = 52
            ' cards.
            For d = 0 To Math.Min(lewel - 39, 12)
                kartyDoPrzetasowania.Add(zasoby.listaKart_wino(d))
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    nazwyDoPrzetasowania.Add(losowe_treningi.TechnikiPamieciowe_PolozenieKart.Karty_Wino_Nazwy(d))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    nazwyDoPrzetasowania.Add(KartyPamieciowaGra_forma.Karty_Wino_Nazwy(d))
                End If
                Bezpowtorzen.Add(False)
            Next

        End If

        ' No branch matches above 52, so dlugosc is then 0 and the shuffle and layout loops do
        ' nothing.
        Dim dlugosc As Integer = kartyDoPrzetasowania.Count


        Dim licznik As Integer = 0
        Dim wylosowana As Integer
        ' Rejection sampling: a random index is retried until an unused one turns up, so the loop
        ' ends after exactly dlugosc accepted picks, and cards and names stay paired in the same
        ' random order.
        While licznik < dlugosc
            wylosowana = RandomNum.Next(0, dlugosc)
            If Bezpowtorzen(wylosowana) = False Then
                Bezpowtorzen(wylosowana) = True
                licznik = licznik + 1
                kartyPoPrzetasowaniu.Add(kartyDoPrzetasowania(wylosowana))
                nazwyPoPrzetasowania.Add(nazwyDoPrzetasowania(wylosowana))
            End If
        End While

        Dim licznikwiersz As Integer = 0

        Dim licznikkolumn As Integer = 0
        listaTextboxow.Clear()

        ' Halves the width left over after fitting whole columns, which centres the grid. For
        ' example, width 625 with proc 1 leaves 600 usable; cell 143 fits 4 columns using 572,
        ' leaving 28, so x_start is 14.
        Dim x_start As Integer = ((_panel1.Width - 25) - (((133 * proc) + (10 * proc)) * Math.Floor((_panel1.Width - 25) / ((133 * proc) + (10 * proc))))) / 2

        For i = 0 To dlugosc - 1

            Dim _panel As New Panel
            _panel.Size = New Size(133 * proc, 200 * proc)
            ' Wraps when the card's right edge would pass the usable width. With the numbers
            ' above, column 3 ends at 14+429+133=576 and fits, while column 4 would end at 719, so
            ' the grid has four cards per row.
            If (x_start + (((133 * proc) + (10 * proc)) * (licznikkolumn)) + (133 * proc) > _panel1.Width - 25) Then
                ' The row pitch is the card height plus room for the 5-pixel gap, the 25-pixel
                ' name box and spacing below it.
                licznikwiersz = licznikwiersz + (200 * proc) + 10 + 5 + 25
                licznikkolumn = 0
            End If
            _panel.Location = New Point(x_start + (((133 * proc) + (10 * proc)) * (licznikkolumn)), (10 * proc) + (licznikwiersz))
            _panel.BackgroundImage = kartyPoPrzetasowaniu(i)
            _panel.BackgroundImageLayout = ImageLayout.Stretch
            ' The index stored here is how pan_Click finds this card's image, name, textbox and
            ' target status.
            _panel.Name = i.ToString
            Dim _textbox As New TextBox
            _textbox.Size = New Size(133 * proc, 25)
            _textbox.Location = New Point(x_start + (((133 * proc) + (10 * proc)) * (licznikkolumn)), (10 * proc) + (licznikwiersz) + (200 * proc) + 5)
            _textbox.ReadOnly = True
            ' Disabled so the box only displays the name and cannot take focus or clicks.
            _textbox.Enabled = False
            _textbox.TextAlign = HorizontalAlignment.Center
            _textbox.Text = nazwyPoPrzetasowania(i)
            listaTextboxow.Add(_textbox)
            listaPaneli.Add(_panel)
            _panel1.Controls.Add(_panel)
            _panel1.Controls.Add(_textbox)
            licznikkolumn = licznikkolumn + 1


        Next

        licznikKart = 0

    End Sub

    ''' <summary>
    ''' Turns the laid-out cards face down one by one and makes them clickable, then draws the first
    ''' target. It relies on the panels and textboxes built by przygotujKarty.
    ''' </summary>
    Public Sub zaslon()
        For i = 0 To listaPaneli.Count - 1
            listaPaneli(i).BackgroundImage = zasoby.listaKart_rewers(0)
            listaTextboxow(i).Text = ""
            listaPaneli(i).Cursor = Cursors.Hand
            AddHandler listaPaneli(i).Click, AddressOf pan_Click
            ' Painting and sleeping after each card makes the flips appear in sequence, blocking
            ' the UI for about 100 ms per card.
            Application.DoEvents()
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
        startGry()
    End Sub
    'PRYWATNE-------------------------------------------------------------------------------------------------------------
    Private Sub startGry()

        ' Fresh flags for this round, one per panel, all undrawn.
        listatrueFalse.Clear()
        For j = 0 To listaPaneli.Count - 1

            listatrueFalse.Add(False)

        Next

        Dim wylosowana As Integer
        ' Every flag is False here, so with at least one card the first pick is accepted.
        While (True)
            wylosowana = RandomNum.Next(0, listatrueFalse.Count)
            If listatrueFalse(wylosowana) = False Then
                listatrueFalse(wylosowana) = True
                Me.wylosowana = wylosowana
                Exit While

            End If
        End While
        podglad.Image = kartyPoPrzetasowaniu(wylosowana)
        podgladNazwy.Text = nazwyPoPrzetasowania(wylosowana)

    End Sub

    ''' <summary>
    ''' Reveals the clicked card and its name, then scores it against the current target. The string
    ''' Name is converted implicitly to the integer index.
    ''' </summary>
    Public Sub pan_Click(ByVal sender As Object, ByVal e As EventArgs)


        CType(sender, Panel).BackgroundImage = kartyPoPrzetasowaniu(CType(sender, Panel).Name)
        listaTextboxow(CType(sender, Panel).Name).Text = nazwyPoPrzetasowania(CType(sender, Panel).Name)
        If (CType(sender, Panel).Name = wylosowana) Then
            listaTextboxow(CType(sender, Panel).Name).BackColor = Color.LightGreen
            ' Disabling the found card stops it from being clicked and scored again.
            CType(sender, Panel).Enabled = False
            punkty += 1
            labelpunktow.Text = Math.Round(punkty).ToString
            ' Once every flag is True, each card has been a target and has been found, so the
            ' final score is handed to the open host form.
            If listatrueFalse.Contains(False) = True Then

                ponowneLosowanie()
            Else
                If (Application.OpenForms().OfType(Of losowe_treningi).Any) Then
                    losowe_treningi.TechnikiPamieciowe_PolozenieKart.createEndPanel(Math.Round(punkty))
                ElseIf (Application.OpenForms().OfType(Of KartyPamieciowaGra_forma).Any) Then
                    KartyPamieciowaGra_forma.PrzydzielPunkty(Math.Round(punkty))
                End If

            End If

        Else
            listaTextboxow(CType(sender, Panel).Name).BackColor = Color.Tomato

            ' The deduction is applied only if the score stays above zero. For example, 1 becomes
            ' 0.5, but 0.5 stays 0.5 and 0 stays 0.
            If punkty - 0.5 > 0 Then
                punkty -= 0.5


            End If
            ' Math.Round rounds halves to even by default, so 2.5 shows as 2 and 1.5 as 2.
            labelpunktow.Text = Math.Round(punkty).ToString
            ' The wrong card stays visible for about half a second before it is turned back and
            ' its box is cleared to white.
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            Application.DoEvents()
            CType(sender, Panel).BackgroundImage = zasoby.listaKart_rewers(0)
            listaTextboxow(CType(sender, Panel).Name).Text = ""
            listaTextboxow(CType(sender, Panel).Name).BackColor = Color.White

        End If

    End Sub
    ''' <summary>
    ''' Draws the next target the same way startGry does, without resetting flags. It needs at least
    ''' one unset flag, which pan_Click checks before calling it; otherwise the loop would never
    ''' end.
    ''' </summary>
    Private Sub ponowneLosowanie()

        Dim wylosowana As Integer
        While (True)
            wylosowana = RandomNum.Next(0, listatrueFalse.Count)
            If listatrueFalse(wylosowana) = False Then
                listatrueFalse(wylosowana) = True
                Me.wylosowana = wylosowana
                Exit While

            End If
        End While
        podglad.Image = kartyPoPrzetasowaniu(wylosowana)
        podgladNazwy.Text = nazwyPoPrzetasowania(wylosowana)

    End Sub
End Class
