' Builds a grid of numbered tiles inside a panel and runs a game where the numbers must be clicked
' in ascending order. GenerujPlansze sizes the panel to fit its parent, shuffles the numbers 0 to
' N-1 into the cells, colours each tile from the palette that generujListekolorow must have filled
' first, and attaches the click and hover handlers. Label_click checks a clicked tile against the
' counter label saved during generation. A match hides the tile and advances the counter, and the
' last number ends the game through whichever host form is open.
Imports System.Linq
Imports System.Threading
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class segregacja_Class
    Public punkty As Integer = 0
    ''' <summary>
    ''' Stays empty until generujListekolorow runs; with an empty palette, tile colouring in
    ''' GenerujPlansze throws.
    ''' </summary>
    Dim listaKolorow As New List(Of System.Drawing.Color) ' lista kolorow dla obrazka
    ''' <summary>
    ''' The form's counter label, saved by GenerujPlansze; Label_click reads and advances it, so no
    ''' tile click may happen before a board exists.
    ''' </summary>
    Dim _Publiclabel As Label
    ''' <summary>
    ''' Per-number "already placed" flags used while shuffling.
    ''' </summary>
    Dim _kontroler As New List(Of Boolean)
    Dim _iloscLiterNaPlanszy As Integer = 0 'iloscLiter na planszy
    Private randomNum As Random = New Random
    Private _listaWylosowanychLiter As New List(Of Integer)
    ''' <summary>
    ''' Highest number on the board, cells minus one; reaching it on the counter ends the game.
    ''' </summary>
    Public _wielkoscplanszy As Integer 'sprawdza wielkosc planszy
    Public _lewel As Integer

    ''' <summary>
    ''' Appends to the list, so each extra call adds duplicate colours and makes them more likely to
    ''' be picked.
    ''' </summary>
    Sub generujListekolorow()

        listaKolorow.Add(Color.FromArgb(150, 148, 110, 26))
        listaKolorow.Add(Color.FromArgb(150, 164, 164, 4))
        listaKolorow.Add(Color.FromArgb(150, 144, 27, 82))
        listaKolorow.Add(Color.FromArgb(150, 145, 72, 40))
        listaKolorow.Add(Color.FromArgb(150, 11, 118, 234))
        listaKolorow.Add(Color.FromArgb(150, 212, 85, 138))
        listaKolorow.Add(Color.FromArgb(150, 116, 66, 189))
        listaKolorow.Add(Color.FromArgb(150, 255, 146, 1))
        listaKolorow.Add(Color.FromArgb(150, 70, 64, 250))
        listaKolorow.Add(Color.FromArgb(150, 0, 204, 255))
        listaKolorow.Add(Color.FromArgb(150, 108, 151, 202))
        listaKolorow.Add(Color.FromArgb(150, 32, 117, 158))

    End Sub

    Sub GenerujPlansze(ByRef _Panel As Panel, ByRef _labelFormy As Label, ByVal WielkoscPlanszy As Integer, ByVal los As Boolean)

        ' Old tiles and their fonts are disposed before clearing, except a font shared with the
        ' panel itself.
        For Each staryZnak As Label In _Panel.Controls.OfType(Of Label)().ToList()
            Dim staraCzcionka As Font = staryZnak.Font
            staryZnak.Dispose()
            If staraCzcionka IsNot _Panel.Font Then staraCzcionka.Dispose()
        Next
        _Panel.Controls.Clear() 'czyscimy panel z poprzednich znakow powstalych po wykonaniu procedury
        _listaWylosowanychLiter.Clear() 'czyscimy liste z cyframi
        _lewel = WielkoscPlanszy ' ustalamy poziom trudnosci


        Dim maksymalnaWysokoscCyfrZnakow As Integer
        Dim maksymalnaSzerokoscCyfrZnakow As Integer
        _Publiclabel = _labelFormy
        Dim iloscWalidowanychLiter As Integer = 0


        _kontroler.Clear()
        _iloscLiterNaPlanszy = 0

        If los = True Then
            ' Rows that fit the parent, beyond the fixed 10 rows of 43 px: e.g. height 800 with
            ' los True gives (800-81-91-430-3)/43 = 4.53, floored to 4.
            maksymalnaWysokoscCyfrZnakow = Math.Floor((_Panel.Parent.Height - 81 - 91 - (10 * 43) - 3) / (1 * 43))
            maksymalnaSzerokoscCyfrZnakow = Math.Floor((_Panel.Parent.Width - (10 * 43) - 3) / (1 * 43))
        Else
            maksymalnaWysokoscCyfrZnakow = Math.Floor((_Panel.Parent.Height - 91 - (10 * 43) - 3) / (1 * 43))
            maksymalnaSzerokoscCyfrZnakow = Math.Floor((_Panel.Parent.Width - (10 * 43) - 3) / (1 * 43))
        End If

        Dim iloscLiterWysokosc As Integer = WielkoscPlanszy
        Dim iloscLiterSzerokosc As Integer = WielkoscPlanszy

        ' The requested size is capped by the space available, so a small window yields a smaller
        ' board than asked.
        If iloscLiterWysokosc > maksymalnaWysokoscCyfrZnakow Then iloscLiterWysokosc = maksymalnaWysokoscCyfrZnakow
        If iloscLiterSzerokosc > maksymalnaSzerokoscCyfrZnakow Then iloscLiterSzerokosc = maksymalnaSzerokoscCyfrZnakow


        ' Equals 43 * (9 + n) + 3: each cell is 40 px plus a 3 px gap, with one extra gap at the
        ' far edge.
        _Panel.Height = (10 * 43) + (((iloscLiterWysokosc - 1) * 43) + 3)
        _Panel.Width = (10 * 43) + (((iloscLiterSzerokosc - 1) * 43) + 3)

        _Panel.Location = New Point((_Panel.Parent.Width - _Panel.Width) / 2, _Panel.Location.Y) 'wysrodkowanie panelu z polami

        Dim conter As Integer = 0
        Dim LiczbaWylosowana As Integer
        Dim numberLiterValidated As Integer = 0

        ' Each side has 9 + n cells; e.g. n = 2 gives 11 x 11 = 121 cells, numbered 0 to 120.
        For y = 0 To ((9 + iloscLiterWysokosc) * (9 + iloscLiterSzerokosc))
            _kontroler.Add(False)
        Next


        _wielkoscplanszy = ((9 + iloscLiterWysokosc) * (9 + iloscLiterSzerokosc)) - 1 ' iloscKwadratow na planszy

        ' Rejection sampling: random indices that were already drawn are retried, so the list ends
        ' as a random permutation of every number exactly once.
        While conter <= ((9 + iloscLiterWysokosc) * (9 + iloscLiterSzerokosc)) - 1

            LiczbaWylosowana = randomNum.Next(0, ((9 + iloscLiterWysokosc) * (9 + iloscLiterSzerokosc)))

            If _kontroler(LiczbaWylosowana) = False Then
                _listaWylosowanychLiter.Add(LiczbaWylosowana)
                _kontroler(LiczbaWylosowana) = True
                conter = conter + 1
            End If

        End While

        Dim conter2 As Integer = 0
        For k = 0 To (9 + iloscLiterWysokosc) - 1

            For i = 0 To (9 + iloscLiterSzerokosc) - 1

                ' Cell origin is 3 + 43 * column and 3 + 43 * row, matching the panel size
                ' computed above.
                Dim PZComponentLocation = New Point((3 * (i + 1)) + 40 * i, (3 * (k + 1)) + (40 * k))
                Dim PZComponentText As String = ""
                PZComponentText = _listaWylosowanychLiter(conter2).ToString

                Dim PZComponent As New Label()
                With PZComponent
                    .Size = New Size(40, 40)
                    .Text = PZComponentText
                    .Location = PZComponentLocation
                    ' Colour is chosen per tile at random and has no relation to the number.
                    .BackColor = listaKolorow(randomNum.Next(0, listaKolorow.Count))
                    .Cursor = Cursors.Hand
                    .TextAlign = ContentAlignment.MiddleCenter
                    .ForeColor = Color.White
                    .Font = New Font("Arial", 12, FontStyle.Bold)
                End With
                AddHandler PZComponent.Click, AddressOf Label_click
                AddHandler PZComponent.MouseEnter, AddressOf mouseEnterGlow
                AddHandler PZComponent.MouseLeave, AddressOf mouseleaveGlow
                _Panel.Controls.Add(PZComponent)
                conter2 = conter2 + 1

            Next
        Next

        ' The counter starts at 0, which is also the lowest number on the board.
        _labelFormy.Text = "0" ' ustawiamy licznik zerowy

    End Sub

    Sub Label_click(ByVal sender As Object, ByVal e As EventArgs)
        ' Text is compared as strings, so the tile is correct only when its number equals the
        ' counter exactly.
        If DirectCast(sender, Label).Text = _Publiclabel.Text Then
            DirectCast(sender, Label).BackColor = Color.LightGreen ' pobieramy z przekazanej kontrolki kolor i zmiana jego koloru

            DirectCast(sender, Label).Visible = False

            ' On the final number the counter is not advanced; the host form's koniecGry takes
            ' over.
            If _Publiclabel.Text = _wielkoscplanszy Then ' koniec gry bo etykieta licznika jest rowna liczbie kwadratow
                'Zakoncz gre
                DirectCast(sender, Label).Enabled = False

                ' Forms are checked in this order and only the first open one is notified.
                If (From x In Application.OpenForms.OfType(Of losowe_treningi)() Select x).Any Then

                    losowe_treningi.TreningMentalny_Segregacja.koniecGry()

                ElseIf (From x In Application.OpenForms.OfType(Of dzien12)() Select x).Any Then

                    dzien12.dzien12_zadanie1.koniecGry()

                ElseIf (From x In Application.OpenForms.OfType(Of dzien20)() Select x).Any Then

                    dzien20.dzien20_zadanie1.koniecGry()

                ElseIf (From x In Application.OpenForms.OfType(Of dzien28)() Select x).Any Then

                    dzien28.dzien28_zadanie1.koniecGry()

                ElseIf (From x In Application.OpenForms.OfType(Of segregacja)() Select x).Any Then

                    segregacja.koniecGry()

                End If

            Else
                ' Late-bound addition converts the text to a number, e.g. "5" + 1 becomes 6.
                _Publiclabel.Text = _Publiclabel.Text + 1
                DirectCast(sender, Label).Enabled = False

            End If

        Else
            Dim actualColor As Color = DirectCast(sender, Label).BackColor
            DirectCast(sender, Label).BackColor = Color.Tomato
            ' DoEvents before and after the pause makes the red flash visible, since the UI thread
            ' is blocked during Sleep.
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
            DirectCast(sender, Label).BackColor = actualColor

            ' zmiana motywu graficznego kontrolki bez zmiany koloru


        End If
    End Sub

    Sub mouseEnterGlow(ByVal sender As Object, ByVal e As EventArgs)
        ' Skips tiles that are flashing or already solved so their marker colour is not
        ' overwritten; otherwise only alpha changes, 150 to 200 and back.
        If DirectCast(sender, Label).BackColor = Color.LightGreen Or DirectCast(sender, Label).BackColor = Color.Tomato Then

        Else

            Dim actualColor As Color = DirectCast(sender, Label).BackColor
            DirectCast(sender, Label).BackColor = Color.FromArgb(200, actualColor)
        End If
    End Sub

    Sub mouseleaveGlow(ByVal sender As Object, ByVal e As EventArgs)
        If DirectCast(sender, Label).BackColor = Color.LightGreen Or DirectCast(sender, Label).BackColor = Color.Tomato Then

        Else

            Dim actualColor As Color = DirectCast(sender, Label).BackColor
            DirectCast(sender, Label).BackColor = Color.FromArgb(150, actualColor)
        End If
    End Sub

End Class
