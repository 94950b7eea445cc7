''' <summary>
''' Runs a number-memorization exercise. przygotujLiczby draws a sequence of numbers in which each
''' value appears at most twice, gives each value a semi-transparent color and a word from the host
''' form, and shows the start of the sequence in a seven-slot strip with a name label. moveLeft and
''' moveright step the current position through the sequence and redraw the three numbers before it
''' and the three after it, hiding the panels of empty slots; reaching the last number enables the
''' host's Button1. StartTestu then switches to recall mode, where labelClick checks each clicked
''' label against the next expected number, adding or taking points, and finally hands the score to
''' whichever host form is open. przygotujLiczby must run first, because it fills the shared lists
''' and stores the panel and label references that every other method uses.
''' </summary>
Public Class Zapamietywanie_liczb_Class
    ''' <summary>
    ''' Palette indexed by number value. Entry n is the color of every occurrence of n in the
    ''' sequence and of label n + 1 in przygotujPanel. It stays empty until przygotujLiczby calls
    ''' generujListekolorow.
    ''' </summary>
    Public listaKolorow As New List(Of Color)()
    ''' <summary>
    ''' Draws the sequence values in przygotujLiczby; rand is used only for the palette colors.
    ''' </summary>
    Private randomNum As New Random()

    ''' <summary>
    ''' Running score, changed only in labelClick (+3 per correct pick, -1 per wrong pick while
    ''' nonzero) and passed to the host form at the end. No method here resets it, so it carries
    ''' over between rounds unless the caller clears it.
    ''' </summary>
    Public punkty As Integer
    Dim rand As New Random()
    ''' <summary>
    ''' Values clicked wrongly since the last correct pick. StartTestu clears it when recall starts
    ''' and labelClick clears it on every correct answer.
    ''' </summary>
    Public listaZlychwybranyc As New List(Of Integer)
    ''' <summary>
    ''' The drawn sequence, where index i is the i-th number shown. listaKolorowLosowania and
    ''' listNazwCyfr hold one entry per number at the same index, so one index reads a number, its
    ''' color and its word.
    ''' </summary>
    Private listaLosowychLiczba As New List(Of Integer)
    Public listaKolorowLosowania As New List(Of Color)
    ''' <summary>
    ''' Word for each number of the sequence, taken from the host form through chcecker0 and shown
    ''' in labelpubliczny for the current position.
    ''' </summary>
    Private listNazwCyfr As New List(Of String)
    ''' <summary>
    ''' Panels around the slots, stored by przygotujLiczby. pan1–pan3 and pan5–pan7 are hidden
    ''' whenever the matching slot has no number to show.
    ''' </summary>
    Private pan1, pan2, pan3, pan4, pan5, pan6, pan7 As Panel
    ''' <summary>
    ''' lab4 shows the current number, lab1–lab3 the three before it (lab1 furthest back) and
    ''' lab5–lab7 the three after it; labelpubliczny shows the current number's word.
    ''' </summary>
    Private lab1, lab2, lab3, lab4, lab5, lab6, lab7, labelpubliczny As Label
    ''' <summary>
    ''' Appends 101 colors, so every value from 0 to 100 has an entry. Alpha 150 makes them
    ''' semi-transparent, and each channel lies in 50..219 because Random.Next excludes its upper
    ''' bound. The list is not cleared here, so the caller must clear it first, as przygotujLiczby
    ''' does.
    ''' </summary>
    Sub generujListekolorow()


        Dim i As Integer = 0
        Dim mojaListaPowtarzalnosci As New List(Of Boolean)
        For i = 0 To 22
            mojaListaPowtarzalnosci.Add(False)
        Next
        For i = 0 To 100
            listaKolorow.Add(Color.FromArgb(150, rand.Next(50, 220), rand.Next(50, 220), rand.Next(50, 220)))
        Next

    End Sub

    ''' <summary>
    ''' Index into listaLosowychLiczba of the number shown in lab4 while viewing. It is 0 after
    ''' przygotujLiczby and is kept within 0..Count - 1 by moveLeft and moveright.
    ''' </summary>
    Dim aktualnaPozycja As Integer = 0
    ''' <summary>
    ''' One pair of flags (first use, second use) per possible value, indexed by the value itself.
    ''' przygotujLiczby uses it to cap every value at two occurrences, so it must have an entry for
    ''' the largest value that can be drawn.
    ''' </summary>
    Dim mojaListaPowtarzalnosci As New List(Of List(Of Boolean))
    ''' <summary>
    ''' Builds a new round for level lewel and shows its start. The panels and labels are kept in
    ''' fields, so every other method depends on this call. The viewing position is reset to 0, but
    ''' punkty is left untouched.
    ''' </summary>
    Sub przygotujLiczby(ByRef labelnazwy As Label, lewel As Integer, ByRef _panel1 As Panel, ByRef _panel2 As Panel, ByRef _panel3 As Panel, ByRef _panel4 As Panel, ByRef _panel5 As Panel, ByRef _panel6 As Panel, ByRef _panel7 As Panel, ByRef _lab1 As Label, ByRef _lab2 As Label, ByRef _lab3 As Label, ByRef _lab4 As Label, ByRef _lab5 As Label, ByRef _lab6 As Label, ByRef _lab7 As Label)
        ' All four parallel lists are cleared together so their indexes stay aligned in the new
        ' round.
        listaKolorow.Clear()

        listaKolorowLosowania.Clear()
        generujListekolorow()
        listNazwCyfr.Clear()
        listaLosowychLiczba.Clear()
        mojaListaPowtarzalnosci.Clear()
        ' Below level 10 the values 0..10 are drawn, needing 11 flag pairs. From level 10 up the
        ' values run 0..lewel, needing lewel + 1 pairs.
        If lewel < 10 Then
            For i = 0 To 10
                Dim listaPowtarzalnosci As New List(Of Boolean)()
                listaPowtarzalnosci.Add(False)
                listaPowtarzalnosci.Add(False)
                mojaListaPowtarzalnosci.Add(listaPowtarzalnosci)
            Next
        Else

            For i = 0 To (lewel)
                Dim listaPowtarzalnosci As New List(Of Boolean)()
                listaPowtarzalnosci.Add(False)
                listaPowtarzalnosci.Add(False)
                mojaListaPowtarzalnosci.Add(listaPowtarzalnosci)
            Next
        End If

        ' The sequence grows by one number every three levels. Math.Floor(lewel / 3) uses floating
        ' division and the loop below is inclusive, so lewel = 7 gives 11 + 2 = 13 and draws 14
        ' numbers, while lewel = 0 draws 12.
        Dim liczbaPozycji As Integer = 11 + Math.Floor(lewel / 3)
        For i = 0 To liczbaPozycji
' Target of the redraw jump when a value has already been used twice. The jump does not advance i,
' so each pass still adds exactly one number.
pomlicz:
            Dim liczba As Integer
            ' Random.Next excludes its upper bound. Below level 10 values are 0..10; from level 10
            ' to 99 they are 0..lewel (for example 0..25 for lewel = 25); above 99 they are
            ' limited to 0..99.
            If lewel < 10 Then
                liczba = randomNum.Next(0, 11)
            Else
                If ((lewel + 1) > 100) Then
                    liczba = randomNum.Next(0, 100)

                Else liczba = randomNum.Next(0, (lewel + 1))
                End If


            End If

            ' The first occurrence of a value sets flag 0 and the second sets flag 1. A third draw
            ' of the same value is rejected and drawn again, so no value appears more than twice
            ' in a round.
            If mojaListaPowtarzalnosci(liczba)(0) = False Then
                mojaListaPowtarzalnosci(liczba)(0) = True
            Else
                If mojaListaPowtarzalnosci(liczba)(1) = False Then
                    mojaListaPowtarzalnosci(liczba)(1) = True
                Else
                    GoTo pomlicz
                End If

            End If
            ' The number, its color and its word are appended in the same pass, which keeps the
            ' three lists index-aligned.
            listaLosowychLiczba.Add(liczba)
            ' The color comes from the palette by value, so equal numbers always share a color
            ' within a round.
            listaKolorowLosowania.Add(listaKolorow(liczba))
            listNazwCyfr.Add(chcecker0(liczba))
        Next



        ' These references are stored so moveLeft, moveright, StartTestu and labelClick can redraw
        ' the same controls later without the caller passing them again.
        lab1 = _lab1
        lab2 = _lab2
        lab3 = _lab3
        lab4 = _lab4
        lab5 = _lab5
        lab6 = _lab6
        lab7 = _lab7
        pan1 = _panel1
        pan2 = _panel2
        pan3 = _panel3
        pan4 = _panel4
        pan5 = _panel5
        pan6 = _panel6
        pan7 = _panel7
        labelpubliczny = labelnazwy

        ' Initial view for position 0. There are no earlier numbers, so lab1–lab3 are blank and
        ' pan1–pan3 are hidden below, while lab4, the name label and lab5–lab7 show elements 0..3.
        ' The sequence always has at least 12 numbers, so these indexes exist.
        _lab1.Text = ""
        _lab2.Text = ""
        _lab3.Text = ""
        _lab4.Text = listaLosowychLiczba(0).ToString
        _lab4.BackColor = listaKolorowLosowania(0)
        labelnazwy.Text = listNazwCyfr(0).ToString
        _lab5.Text = listaLosowychLiczba(1).ToString
        _lab5.BackColor = listaKolorowLosowania(1)
        _lab6.Text = listaLosowychLiczba(2).ToString
        _lab6.BackColor = listaKolorowLosowania(2)
        _lab7.Text = listaLosowychLiczba(3).ToString
        _lab7.BackColor = listaKolorowLosowania(3)
        ' Starting at 0 means the first moveLeft lands on the position-1 layout.
        aktualnaPozycja = 0
        pan1.Visible = False
        pan2.Visible = False
        pan3.Visible = False
    End Sub
    ''' <summary>
    ''' Colors twenty labels with the palette entries for values 0 to 19, so label k gets the color
    ''' of value k - 1. It reads listaKolorow, so it must be called after przygotujLiczby.
    ''' </summary>
    Sub przygotujPanel(ByRef _lab1 As Label, ByRef _lab2 As Label, ByRef _lab3 As Label, ByRef _lab4 As Label, ByRef _lab5 As Label, ByRef _lab6 As Label, ByRef _lab7 As Label, ByRef _lab8 As Label, ByRef _lab9 As Label, ByRef _lab10 As Label, ByRef _lab11 As Label, ByRef _lab12 As Label, ByRef _lab13 As Label, ByRef _lab14 As Label, ByRef _lab15 As Label, ByRef _lab16 As Label, ByRef _lab17 As Label, ByRef _lab18 As Label, ByRef _lab19 As Label, ByRef _lab20 As Label)


        _lab1.BackColor = listaKolorow(0)
        _lab2.BackColor = listaKolorow(1)
        _lab3.BackColor = listaKolorow(2)
        _lab4.BackColor = listaKolorow(3)
        _lab5.BackColor = listaKolorow(4)
        _lab6.BackColor = listaKolorow(5)
        _lab7.BackColor = listaKolorow(6)
        _lab8.BackColor = listaKolorow(7)
        _lab9.BackColor = listaKolorow(8)
        _lab10.BackColor = listaKolorow(9)
        _lab11.BackColor = listaKolorow(10)
        _lab12.BackColor = listaKolorow(11)
        _lab13.BackColor = listaKolorow(12)
        _lab14.BackColor = listaKolorow(13)
        _lab15.BackColor = listaKolorow(14)
        _lab16.BackColor = listaKolorow(15)
        _lab17.BackColor = listaKolorow(16)
        _lab18.BackColor = listaKolorow(17)
        _lab19.BackColor = listaKolorow(18)
        _lab20.BackColor = listaKolorow(19)
    End Sub
    ''' <summary>
    ''' Event-handler signature, so this can be wired directly to a control event; it only runs the
    ''' parameterless version.
    ''' </summary>
    Sub moveLeft(ByVal sender As System.Object, ByVal e As System.EventArgs)
        moveLeft()
    End Sub
    ''' <summary>
    ''' Advances the viewing position by one and redraws the strip. At the last number the position
    ''' stays where it is and the last-number view is simply redrawn. Arriving at the last number
    ''' enables the host form's Button1 through chcecker1.
    ''' </summary>
    Sub moveLeft()

        ' The position stops at Count - 1 so that indexing by aktualnaPozycja below stays in
        ' range.
        If aktualnaPozycja <> listaLosowychLiczba.Count - 1 Then

            aktualnaPozycja += 1
        End If


        ' Positions 1 and 2 have fewer than three earlier numbers, so they use fixed layouts that
        ' blank and hide the unused left slots. From position 3 on, lab1 can show element
        ' aktualnaPozycja - 3.
        If aktualnaPozycja = 1 Then
            lab1.Text = ""
            ' Empty slots get an opaque gray, because this three-argument FromArgb overload takes
            ' red, green and blue.
            lab1.BackColor = Color.FromArgb(150, 147, 148)
            pan1.Visible = False
            lab2.Text = ""
            lab2.BackColor = Color.FromArgb(150, 147, 148)
            pan2.Visible = False
            pan3.Visible = True

            lab3.Text = listaLosowychLiczba(0).ToString
            lab3.BackColor = listaKolorowLosowania(0)
            lab4.Text = listaLosowychLiczba(1).ToString
            lab4.BackColor = listaKolorowLosowania(1)
            labelpubliczny.Text = listNazwCyfr(1).ToString
            lab5.Text = listaLosowychLiczba(2).ToString
            lab5.BackColor = listaKolorowLosowania(2)
            lab6.Text = listaLosowychLiczba(3).ToString
            lab6.BackColor = listaKolorowLosowania(3)
            lab7.Text = listaLosowychLiczba(4).ToString
            lab7.BackColor = listaKolorowLosowania(4)
        ElseIf aktualnaPozycja = 2 Then
            lab1.Text = ""
            lab1.BackColor = Color.FromArgb(150, 147, 148)
            pan1.Visible = False
            pan2.Visible = True
            pan3.Visible = True
            lab2.Text = listaLosowychLiczba(0).ToString
            lab2.BackColor = listaKolorowLosowania(0)
            lab3.Text = listaLosowychLiczba(1).ToString
            lab3.BackColor = listaKolorowLosowania(1)
            lab4.Text = listaLosowychLiczba(2).ToString
            lab4.BackColor = listaKolorowLosowania(2)

            labelpubliczny.Text = listNazwCyfr(2).ToString
            lab5.Text = listaLosowychLiczba(3).ToString
            lab5.BackColor = listaKolorowLosowania(3)
            lab6.Text = listaLosowychLiczba(4).ToString
            lab6.BackColor = listaKolorowLosowania(4)
            lab7.Text = listaLosowychLiczba(5).ToString
            lab7.BackColor = listaKolorowLosowania(5)

        Else


            ' The remaining branches pick a layout by how many numbers follow the current one: two
            ' (lab7 blank), one (lab6 and lab7 blank), none (all right slots blank) or three or
            ' more (full strip). With 12 numbers, position 9 hides pan7, position 10 hides pan6
            ' and pan7, and position 11 hides all three.
            If aktualnaPozycja + 2 = listaLosowychLiczba.Count - 1 Then
                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                lab5.Text = listaLosowychLiczba(aktualnaPozycja + 1).ToString
                lab5.BackColor = listaKolorowLosowania(aktualnaPozycja + 1)
                lab6.Text = listaLosowychLiczba(aktualnaPozycja + 2).ToString
                lab6.BackColor = listaKolorowLosowania(aktualnaPozycja + 2)
                pan5.Visible = True
                pan6.Visible = True
                pan7.Visible = False
                lab7.Text = ""
                lab7.BackColor = Color.FromArgb(150, 147, 148)


            ElseIf aktualnaPozycja + 1 = listaLosowychLiczba.Count - 1 Then

                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                lab5.Text = listaLosowychLiczba(aktualnaPozycja + 1).ToString
                lab5.BackColor = listaKolorowLosowania(aktualnaPozycja + 1)
                pan5.Visible = True
                pan6.Visible = False
                pan7.Visible = False
                lab6.Text = ""
                lab6.BackColor = Color.FromArgb(150, 147, 148)
                lab7.Text = ""
                lab7.BackColor = Color.FromArgb(150, 147, 148)


            ElseIf aktualnaPozycja = listaLosowychLiczba.Count - 1 Then
                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                pan5.Visible = False
                pan6.Visible = False
                pan7.Visible = False
                lab5.Text = ""
                lab5.BackColor = Color.FromArgb(150, 147, 148)
                lab6.Text = ""
                lab6.BackColor = Color.FromArgb(150, 147, 148)
                lab7.Text = ""
                lab7.BackColor = Color.FromArgb(150, 147, 148)
                ' Reaching the last number is what makes the host's Button1 available.
                chcecker1()
            Else
                ' Full strip: all six neighbor slots hold numbers and their panels are shown.
                pan1.Visible = True
                pan2.Visible = True
                pan3.Visible = True
                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                lab5.Text = listaLosowychLiczba(aktualnaPozycja + 1).ToString
                lab5.BackColor = listaKolorowLosowania(aktualnaPozycja + 1)
                lab6.Text = listaLosowychLiczba(aktualnaPozycja + 2).ToString
                lab6.BackColor = listaKolorowLosowania(aktualnaPozycja + 2)
                lab7.Text = listaLosowychLiczba(aktualnaPozycja + 3).ToString
                lab7.BackColor = listaKolorowLosowania(aktualnaPozycja + 3)
                pan5.Visible = True
                pan6.Visible = True
                pan7.Visible = True
            End If

        End If


    End Sub
    ''' <summary>
    ''' Event-handler signature, so this can be wired directly to a control event; it only runs the
    ''' parameterless version.
    ''' </summary>
    Sub moveright(ByVal sender As System.Object, ByVal e As System.EventArgs)
        moveright()
    End Sub

    ''' <summary>
    ''' Steps the viewing position back by one, never below 0, and redraws using the same layouts as
    ''' moveLeft, plus a position-0 layout that matches the one przygotujLiczby shows. Unlike
    ''' moveLeft, it never calls chcecker1.
    ''' </summary>
    Sub moveright()

        If aktualnaPozycja <> 0 Then
            aktualnaPozycja -= 1
        End If
        ' Position 0 is reached only here, since moveLeft always leaves the position at 1 or more.
        ' This layout blanks all three earlier slots.
        If aktualnaPozycja = 0 Then
            lab1.Text = ""
            lab1.BackColor = Color.FromArgb(150, 147, 148)
            lab2.Text = ""
            lab2.BackColor = Color.FromArgb(150, 147, 148)
            lab3.Text = ""
            lab3.BackColor = Color.FromArgb(150, 147, 148)
            pan1.Visible = False
            pan2.Visible = False
            pan3.Visible = False

            lab4.Text = listaLosowychLiczba(0).ToString
            lab4.BackColor = listaKolorowLosowania(0)
            labelpubliczny.Text = listNazwCyfr(0).ToString
            lab5.Text = listaLosowychLiczba(1).ToString
            lab5.BackColor = listaKolorowLosowania(1)
            lab6.Text = listaLosowychLiczba(2).ToString
            lab6.BackColor = listaKolorowLosowania(2)
            lab7.Text = listaLosowychLiczba(3).ToString
            lab7.BackColor = listaKolorowLosowania(3)

        ElseIf aktualnaPozycja = 1 Then
            lab1.Text = ""
            lab1.BackColor = Color.FromArgb(150, 147, 148)
            lab2.Text = ""
            lab2.BackColor = Color.FromArgb(150, 147, 148)
            pan1.Visible = False
            pan2.Visible = False
            pan3.Visible = True

            lab3.Text = listaLosowychLiczba(0).ToString
            lab3.BackColor = listaKolorowLosowania(0)
            lab4.Text = listaLosowychLiczba(1).ToString
            lab4.BackColor = listaKolorowLosowania(1)
            labelpubliczny.Text = listNazwCyfr(1).ToString
            lab5.Text = listaLosowychLiczba(2).ToString
            lab5.BackColor = listaKolorowLosowania(2)
            lab6.Text = listaLosowychLiczba(3).ToString
            lab6.BackColor = listaKolorowLosowania(3)
            lab7.Text = listaLosowychLiczba(4).ToString
            lab7.BackColor = listaKolorowLosowania(4)

        ElseIf aktualnaPozycja = 2 Then
            lab1.Text = ""
            lab1.BackColor = Color.FromArgb(150, 147, 148)
            pan1.Visible = False
            pan2.Visible = True
            pan3.Visible = True
            lab2.Text = listaLosowychLiczba(0).ToString
            lab2.BackColor = listaKolorowLosowania(0)
            lab3.Text = listaLosowychLiczba(1).ToString
            lab3.BackColor = listaKolorowLosowania(1)
            lab4.Text = listaLosowychLiczba(2).ToString
            lab4.BackColor = listaKolorowLosowania(2)

            labelpubliczny.Text = listNazwCyfr(2).ToString
            lab5.Text = listaLosowychLiczba(3).ToString
            lab5.BackColor = listaKolorowLosowania(3)
            lab6.Text = listaLosowychLiczba(4).ToString
            lab6.BackColor = listaKolorowLosowania(4)
            lab7.Text = listaLosowychLiczba(5).ToString
            lab7.BackColor = listaKolorowLosowania(5)

        Else

            ' These are the same end-of-sequence layouts as in moveLeft. For example, stepping
            ' back from the last of 12 numbers to position 10 shows lab5 only and hides pan6 and
            ' pan7.
            If aktualnaPozycja + 2 = listaLosowychLiczba.Count - 1 Then
                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                lab5.Text = listaLosowychLiczba(aktualnaPozycja + 1).ToString
                lab5.BackColor = listaKolorowLosowania(aktualnaPozycja + 1)
                lab6.Text = listaLosowychLiczba(aktualnaPozycja + 2).ToString
                lab6.BackColor = listaKolorowLosowania(aktualnaPozycja + 2)
                lab7.Text = ""
                lab7.BackColor = Color.FromArgb(150, 147, 148)
                pan5.Visible = True
                pan6.Visible = True
                pan7.Visible = False


            ElseIf aktualnaPozycja + 1 = listaLosowychLiczba.Count - 1 Then

                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                lab5.Text = listaLosowychLiczba(aktualnaPozycja + 1).ToString
                lab5.BackColor = listaKolorowLosowania(aktualnaPozycja + 1)
                pan5.Visible = True
                pan6.Visible = False
                pan7.Visible = False
                lab6.Text = ""
                lab6.BackColor = Color.FromArgb(150, 147, 148)
                lab7.Text = ""
                lab7.BackColor = Color.FromArgb(150, 147, 148)


            ElseIf aktualnaPozycja = listaLosowychLiczba.Count - 1 Then
                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                pan5.Visible = False
                pan6.Visible = False
                pan7.Visible = False
                lab5.Text = ""
                lab5.BackColor = Color.FromArgb(150, 147, 148)
                lab6.Text = ""
                lab6.BackColor = Color.FromArgb(150, 147, 148)
                lab7.Text = ""
                lab7.BackColor = Color.FromArgb(150, 147, 148)

            Else
                pan1.Visible = True
                pan2.Visible = True
                pan3.Visible = True
                lab1.Text = listaLosowychLiczba(aktualnaPozycja - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycja - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycja - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycja - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycja - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycja - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycja).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycja)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycja).ToString
                lab5.Text = listaLosowychLiczba(aktualnaPozycja + 1).ToString
                lab5.BackColor = listaKolorowLosowania(aktualnaPozycja + 1)
                lab6.Text = listaLosowychLiczba(aktualnaPozycja + 2).ToString
                lab6.BackColor = listaKolorowLosowania(aktualnaPozycja + 2)
                lab7.Text = listaLosowychLiczba(aktualnaPozycja + 3).ToString
                lab7.BackColor = listaKolorowLosowania(aktualnaPozycja + 3)
                pan5.Visible = True
                pan6.Visible = True
                pan7.Visible = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Index of the number the user must pick next in recall mode. It starts at 1 because the first
    ''' number is shown as a given clue.
    ''' </summary>
    Dim aktualnaPozycjaTestu As Integer
    ''' <summary>
    ''' Score label, stored by StartTestu and updated by labelClick on every score change.
    ''' </summary>
    Dim punktyLabel As Label
    ''' <summary>
    ''' Switches from viewing to recall. It hides the side panels, stores the score label and ten
    ''' answer labels, and shows only the first number with its word. It relies on the panels and
    ''' lab4 stored by przygotujLiczby and does not reset punkty.
    ''' </summary>
    Sub StartTestu(ByRef labelPunkty As Label, ByRef _lab1 As Label, ByRef _lab2 As Label, ByRef _lab3 As Label, ByRef _lab4 As Label, ByRef _lab5 As Label, ByRef _lab6 As Label, ByRef _lab7 As Label, ByRef _lab8 As Label, ByRef _lab9 As Label, ByRef _lab10 As Label)
        pan1.Visible = False
        pan2.Visible = False
        pan3.Visible = False
        pan5.Visible = False
        pan6.Visible = False
        pan7.Visible = False


        punktyLabel = labelPunkty
        kol1 = _lab1
        kol2 = _lab2
        kol3 = _lab3
        kol4 = _lab4
        kol5 = _lab5
        kol6 = _lab6
        kol7 = _lab7
        kol8 = _lab8
        kol9 = _lab9
        kol10 = _lab10


        listaZlychwybranyc.Clear()
        ' Element 0 is shown as the clue, so the first answer expected is element 1.
        aktualnaPozycjaTestu = 1
        lab4.Text = listaLosowychLiczba(0).ToString
        lab4.BackColor = listaKolorowLosowania(0)

        labelpubliczny.Text = listNazwCyfr(0).ToString
    End Sub
    ''' <summary>
    ''' Answer labels stored by StartTestu. labelClick recolors them with palette entries 0 to 9
    ''' after each correct, non-final pick.
    ''' </summary>
    Private kol1, kol2, kol3, kol4, kol5, kol6, kol7, kol8, kol9, kol10 As Label
    ''' <summary>
    ''' Handles a click on an answer label by comparing the label's Text with the expected number as
    ''' a string. A match reveals that number in lab4, shifts the earlier revealed numbers into
    ''' lab1–lab3 and adds 3 points. A mismatch marks the label Tomato, records its value and takes
    ''' a point; for example, a score of 6 followed by one wrong click and one right click becomes 5
    ''' and then 8.
    ''' </summary>
    Sub labelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (DirectCast(sender, Label).Text) = listaLosowychLiczba(aktualnaPozycjaTestu).ToString Then

            listaZlychwybranyc.Clear()
            ' The last expected number ends the test. It is shown with the three numbers before
            ' it, the score is raised, and chcecker2 passes the final score to the host form.
            If aktualnaPozycjaTestu = listaLosowychLiczba.Count - 1 Then
                lab1.Text = listaLosowychLiczba(aktualnaPozycjaTestu - 3).ToString
                lab1.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu - 3)
                lab2.Text = listaLosowychLiczba(aktualnaPozycjaTestu - 2).ToString
                lab2.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu - 2)
                lab3.Text = listaLosowychLiczba(aktualnaPozycjaTestu - 1).ToString
                lab3.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu - 1)
                lab4.Text = listaLosowychLiczba(aktualnaPozycjaTestu).ToString
                lab4.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu)

                labelpubliczny.Text = listNazwCyfr(aktualnaPozycjaTestu).ToString


                punkty += 3
                punktyLabel.Text = punkty.ToString
                chcecker2()
            Else
                ' Each early correct pick reveals one more left panel. The first fills pan3 and
                ' lab3, the second pan2 and lab2, and from the third on pan1 is shown with lab1
                ' holding element aktualnaPozycjaTestu - 3.
                If aktualnaPozycjaTestu = 1 Then
                    pan3.Visible = True
                    lab3.Text = listaLosowychLiczba(0).ToString
                    lab3.BackColor = listaKolorowLosowania(0)
                    lab4.Text = listaLosowychLiczba(1).ToString
                    lab4.BackColor = listaKolorowLosowania(1)

                    labelpubliczny.Text = listNazwCyfr(1).ToString
                ElseIf aktualnaPozycjaTestu = 2 Then
                    pan2.Visible = True
                    lab2.Text = listaLosowychLiczba(0).ToString
                    lab2.BackColor = listaKolorowLosowania(0)
                    lab3.Text = listaLosowychLiczba(1).ToString
                    lab3.BackColor = listaKolorowLosowania(1)
                    lab4.Text = listaLosowychLiczba(2).ToString
                    lab4.BackColor = listaKolorowLosowania(2)

                    labelpubliczny.Text = listNazwCyfr(2).ToString
                Else
                    pan1.Visible = True
                    lab1.Text = listaLosowychLiczba(aktualnaPozycjaTestu - 3).ToString
                    lab1.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu - 3)
                    lab2.Text = listaLosowychLiczba(aktualnaPozycjaTestu - 2).ToString
                    lab2.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu - 2)
                    lab3.Text = listaLosowychLiczba(aktualnaPozycjaTestu - 1).ToString
                    lab3.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu - 1)
                    lab4.Text = listaLosowychLiczba(aktualnaPozycjaTestu).ToString
                    lab4.BackColor = listaKolorowLosowania(aktualnaPozycjaTestu)

                    labelpubliczny.Text = listNazwCyfr(aktualnaPozycjaTestu).ToString
                End If
                ' Resets all ten answer labels to their palette colors, which also removes any
                ' Tomato marks left by wrong picks before this correct one.
                kol1.BackColor = listaKolorow(0)
                kol2.BackColor = listaKolorow(1)
                kol3.BackColor = listaKolorow(2)
                kol4.BackColor = listaKolorow(3)
                kol5.BackColor = listaKolorow(4)
                kol6.BackColor = listaKolorow(5)
                kol7.BackColor = listaKolorow(6)
                kol8.BackColor = listaKolorow(7)
                kol9.BackColor = listaKolorow(8)
                kol10.BackColor = listaKolorow(9)
                ' The position advances only on a correct, non-final pick, so wrong clicks keep
                ' asking for the same number.
                aktualnaPozycjaTestu += 1

                punkty += 3
                punktyLabel.Text = punkty.ToString
            End If
            ' Only the Zapamietywanie_liczb host has its words refreshed after a correct pick; the
            ' other host forms are not called here.
            If Application.OpenForms.OfType(Of Zapamietywanie_liczb).Any Then
                Zapamietywanie_liczb.aktualizacjaSlow()


            End If
        Else


            DirectCast(sender, Label).BackColor = Color.Tomato
            ' The clicked label's text is converted with CType to an Integer, so answer labels are
            ' expected to hold numeric text.
            listaZlychwybranyc.Add(CType(DirectCast(sender, Label).Text, Integer))
            ' The score is lowered only while it is nonzero, so a wrong pick at zero costs
            ' nothing. Starting at 0 and changing only by +3 and by this step, it never goes below
            ' 0.
            If punkty <> 0 Then
                punkty -= 1
                punktyLabel.Text = punkty.ToString
            End If

        End If



    End Sub
    ''' <summary>
    ''' Looks up the word for a number from the first open host form found, in the order listed,
    ''' with each form's exercise control supplying cyfry_slowa. If none of the listed forms is
    ''' open, it still asks Zapamietywanie_liczb. It is called once per drawn number in
    ''' przygotujLiczby.
    ''' </summary>
    Private Function chcecker0(ByVal numer As Integer) As String

        If Application.OpenForms.OfType(Of Zapamietywanie_liczb).Any Then
            Return Zapamietywanie_liczb.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            Return Main_program.losowe_treningi.TechnikiPamieciowe_zapamietywanieLiczb.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien16).Any Then
            Return Main_program.dzien16.dzien16_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien18).Any Then
            Return Main_program.dzien18.dzien18_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien20).Any Then
            Return Main_program.dzien20.dzien20_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien22).Any Then
            Return Main_program.dzien22.dzien22_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien24).Any Then
            Return Main_program.dzien24.dzien24_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien26).Any Then
            Return Main_program.dzien26.dzien26_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien28).Any Then
            Return Main_program.dzien28.dzien28_zadanie6.cyfry_slowa(numer)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien30).Any Then
            Return Main_program.dzien30.dzien30_zadanie6.cyfry_slowa(numer)
        Else
            Return Zapamietywanie_liczb.cyfry_slowa(numer)
        End If
    End Function
    ''' <summary>
    ''' Enables Button1 on the first open host form found; if none is open, nothing happens. After
    ''' dzien16 the checks run from dzien30 downward, unlike chcecker0 and chcecker2, which changes
    ''' the outcome only if several of these forms are open together.
    ''' </summary>
    Private Sub chcecker1()
        If Application.OpenForms.OfType(Of Zapamietywanie_liczb).Any Then
            Zapamietywanie_liczb.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            Main_program.losowe_treningi.TechnikiPamieciowe_zapamietywanieLiczb.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien16).Any Then
            Main_program.dzien16.dzien16_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien30).Any Then
            Main_program.dzien30.dzien30_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien28).Any Then
            Main_program.dzien28.dzien28_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien26).Any Then
            Main_program.dzien26.dzien26_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien24).Any Then
            Main_program.dzien24.dzien24_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien22).Any Then
            Main_program.dzien22.dzien22_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien20).Any Then
            Main_program.dzien20.dzien20_zadanie6.Button1.Enabled = True
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien18).Any Then
            Main_program.dzien18.dzien18_zadanie6.Button1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Hands the final score to the first open host form. Zapamietywanie_liczb receives it through
    ''' PrzydzielPunkty, and every other host through createEndPanel on its exercise control; if
    ''' none is open, the score goes nowhere.
    ''' </summary>
    Private Sub chcecker2()
        If Application.OpenForms.OfType(Of Zapamietywanie_liczb).Any Then
            Zapamietywanie_liczb.PrzydzielPunkty(punkty)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            Main_program.losowe_treningi.TechnikiPamieciowe_zapamietywanieLiczb.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien16).Any Then
            Main_program.dzien16.dzien16_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien18).Any Then
            Main_program.dzien18.dzien18_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien20).Any Then
            Main_program.dzien20.dzien20_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien22).Any Then
            Main_program.dzien22.dzien22_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien24).Any Then
            Main_program.dzien24.dzien24_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien26).Any Then
            Main_program.dzien26.dzien26_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien28).Any Then
            Main_program.dzien28.dzien28_zadanie6.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of Main_program.dzien30).Any Then
            Main_program.dzien30.dzien30_zadanie6.createEndPanel(punkty)


        End If
    End Sub
End Class
