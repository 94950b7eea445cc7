''' <summary>
''' Builds and runs a matching puzzle on a WinForms panel: a grid of tiles, each showing six colored
''' squares, in which exactly two tiles carry the same pattern. WygenerujPlansze must be called
''' first; it picks a random palette, builds one duplicated target pattern plus distinct filler
''' patterns, and lays them out in random cells, naming the two matching tiles "prawda" and the rest
''' "falsz". The hover handlers and Label_click then drive play through each label's BackColor
''' alpha: 100 when idle, 225 when hovered, 255 when picked. The selected field remembers the first
''' pick between clicks. A correct pair raises punkty and, unless reaktywator is 1, asks an open
''' host form to react through checker; koniecgry reveals the matching pair.
''' </summary>
Public Class Wybieranie_takich_samych_kwadratow_Class
    Private Obrazek As List(Of Bitmap)
    ''' <summary>
    ''' Target pattern of six color indices; WygenerujPlansze adds it to ListaList twice, so indices
    ''' 0 and 1 of ListaList are the matching pair.
    ''' </summary>
    Private listaTakichSamych As New List(Of Integer)
    ''' <summary>
    ''' One pattern per grid cell; a pattern's index here is its identity during placement and
    ''' decides its tile's name.
    ''' </summary>
    Private ListaList As New List(Of List(Of Integer))
    Private randomNum As New Random()
    ''' <summary>
    ''' One flag per pattern in ListaList, set once that pattern has been placed, so each pattern
    ''' lands on exactly one tile.
    ''' </summary>
    Private Pozycja As New List(Of Boolean)
    Private publicPanel As Panel
    ''' <summary>
    ''' Name of the tile picked first: empty when nothing is picked, otherwise "prawda" or "falsz".
    ''' </summary>
    Private selected As String
    Private iloscKolumn As Integer ' Na planszy 3x3 -> to ilosc 3ek
    Private iloscWierszy As Integer 'na planszy 3x3 -> to ilosc 3ek
    Public punkty As Integer
    Private publiclabel As Label
    ''' <summary>
    ''' When 1, a correct pair only adds points; any other value also makes checker notify the host
    ''' form.
    ''' </summary>
    Private reaktywator As Integer
    ''' <summary>
    ''' Palette indexed by the digit stored in each label's Name; every entry has alpha 100, the
    ''' idle look the handlers compare against.
    ''' </summary>
    Public listaKolorow As New List(Of Color)
    Private pokazcyfryPublic As Boolean = False
    Private lewelasik As Integer = 1

    Public Sub generujListekolorow()
        'Reset listy jezeli juz istniala'
        listaKolorow.Clear()
        Dim licznik As Integer = 0
        Dim tlisty As New List(Of Boolean)
        For o As Integer = 0 To 11 Step 1
            tlisty.Add(False)
        Next
        ' Draws random indices and keeps only unseen ones, so the palette ends with 10 distinct
        ' colors in random order; a repeated draw just loops again.
        While licznik < 10
            Dim los As Integer = randomNum.Next(0, 11)
            If tlisty.Item(los) = False Then
                tlisty.Item(los) = True
                licznik += 1
                Select Case los
                    Case 0
                        'czerwony'
                        listaKolorow.Add(Color.FromArgb(100, 255, 52, 62))
                    Case 1
                        'zolty'
                        listaKolorow.Add(Color.FromArgb(100, 164, 164, 4))
                    Case 2
                        'fioletowy'
                        listaKolorow.Add(Color.FromArgb(100, 193, 52, 255))
                    Case 3
                        'orange'
                        listaKolorow.Add(Color.FromArgb(100, 210, 126, 90))
                    Case 4
                        'jasnoniebieski'
                        listaKolorow.Add(Color.FromArgb(100, 11, 118, 234))
                    Case 5
                        listaKolorow.Add(Color.FromArgb(100, 255, 239, 52))
                    Case 6
                        'ciemnofioletowy'
                        listaKolorow.Add(Color.FromArgb(100, 116, 66, 189))
                    Case 7
                        'pomaranczowy'
                        listaKolorow.Add(Color.FromArgb(100, 255, 146, 1))
                    Case 8
                        'oceanblue'
                        listaKolorow.Add(Color.FromArgb(100, 52, 255, 216))
                    Case 9
                        'jasnoniebieski'
                        listaKolorow.Add(Color.FromArgb(100, 0, 204, 255))
                    Case 10
                        'fuksja'
                        listaKolorow.Add(Color.FromArgb(100, 255, 52, 253))
                    Case 11
                        'zielony'
                        listaKolorow.Add(Color.FromArgb(100, 80, 255, 52))
                End Select
            End If
        End While

    End Sub


    ''' <summary>
    ''' Resets all state and builds a new board; the panel and label references are kept so
    ''' Label_click can later reset tiles and show the score.
    ''' </summary>
    Public Sub WygenerujPlansze(ByRef _Panel As Panel, _iloscKolumn As Integer, _iloscWierszy As Integer, ByRef _labeldopunktow As Label, ByVal rea As Integer, ByVal level As Integer, ByVal pokazcyfry As Boolean)
        lewelasik = level
        listaKolorow.Clear()
        generujListekolorow()
        'Reseting'

        _Panel.Controls.Clear()
        Pozycja.Clear()
        ListaList.Clear()
        listaTakichSamych.Clear()
        selected = ""
        publiclabel = _labeldopunktow
        publicPanel = _Panel
        reaktywator = rea

        'Zmienna do tego zeby kiedys zrobic by gra byla coraz trudniejsza i trudniejsza'
        Dim levelTrudnosci As Integer = 5
        Dim lvltru2 As Integer = 8

        iloscKolumn = _iloscKolumn
        iloscWierszy = _iloscWierszy
        pokazcyfryPublic = pokazcyfry

        ' Width follows iloscWierszy and height follows iloscKolumn because j, the on-screen
        ' column, runs to iloscWierszy; each tile step is 78x53 after a 10 px margin, e.g. 3x3
        ' gives 251x176.
        _Panel.Width = 10 + 78 * iloscWierszy + 7
        _Panel.Height = 10 + 53 * iloscKolumn + 7
        ' Centers the board horizontally on the form and keeps its current vertical position.
        _Panel.Location = New Point((Wybieranie_takich_samych_kwadratow.Width - _Panel.Width) / 2, _Panel.Location.Y)
        'LICZBY'

        If iloscKolumn * iloscWierszy >= 64 Then
            '8x8'
            Dim progresywnyLVL As Integer
            ' The level sets how many colors a pattern may use: level 12 gives Floor(6/3)+1 = 3,
            ' so digits 0..4; levels below 9 give 1, and the cap of 8 allows digits 0..9, matching
            ' the 10-color palette.
            If Math.Floor((lewelasik - 6) / 3) >= 0 Then
                progresywnyLVL = Math.Floor((lewelasik - 6) / 3) + 1 'Progresywny level'
            Else
                progresywnyLVL = 1
            End If
            If progresywnyLVL > 8 Then progresywnyLVL = 8
            ' levelTrudnosci of 5 makes six entries per pattern, matching the six labels per tile
            ' and the lacznik = 6 test.
            For i As Integer = 0 To levelTrudnosci Step 1
                listaTakichSamych.Add(randomNum.Next(0, 2 + progresywnyLVL))
            Next
            For j As Integer = 0 To iloscKolumn * iloscWierszy - 1 Step 1
                Pozycja.Add(False)
            Next
            ' The same list instance goes in twice, giving the matching pair at indices 0 and 1.
            ListaList.Add(listaTakichSamych)
            ListaList.Add(listaTakichSamych)

            Dim liczniktotal As Integer = 0

            For tt As Integer = 0 To listaTakichSamych.Count - 1 Step 1
                liczniktotal += listaTakichSamych.Item(tt)
            Next
            Dim wypelnij As Integer = 0
            ' Runs until cells-2 filler patterns are accepted, so ListaList ends with exactly one
            ' pattern per cell; e.g. 64 cells need 62 fillers.
            While (wypelnij <= (iloscKolumn * iloscWierszy - 1) - 2)

                Dim currentListaTakichSamych As New List(Of Integer)

                For l As Integer = 0 To levelTrudnosci Step 1
                    currentListaTakichSamych.Add(randomNum.Next(0, 2 + progresywnyLVL))
                Next
                Dim unikat As Boolean = False
                ' A candidate is rejected if it equals any stored pattern in all six positions,
                ' the target included, so no filler can form a second pair.
                For k As Integer = 0 To ListaList.Count - 1 Step 1
                    Dim lacznik As Integer = 0
                    For p As Integer = 0 To ListaList.Item(k).Count - 1 Step 1
                        If currentListaTakichSamych.Item(p) = ListaList.Item(k).Item(p) Then
                            lacznik += 1
                        End If
                    Next
                    If lacznik = 6 Then
                        unikat = False
                        Exit For
                    End If
                    unikat = True
                Next
                If unikat = True Then
                    ListaList.Add(currentListaTakichSamych)
                    wypelnij += 1
                End If

            End While

        Else
            lewelasik += 1 ' Aby zawsze bylo 2 hasla
            For i As Integer = 0 To levelTrudnosci Step 1
                ' Digits here are only 0 or 1, giving 2^6 = 64 possible patterns, which is enough
                ' because boards in this branch have under 64 cells and need at most 63 distinct
                ' patterns.
                listaTakichSamych.Add(randomNum.Next(0, 2))
            Next
            For j As Integer = 0 To iloscKolumn * iloscWierszy - 1 Step 1
                Pozycja.Add(False)
            Next
            ListaList.Add(listaTakichSamych)
            ListaList.Add(listaTakichSamych)

            Dim liczniktotal As Integer = 0

            For tt As Integer = 0 To listaTakichSamych.Count - 1 Step 1
                liczniktotal += listaTakichSamych.Item(tt)
            Next
            Dim wypelnij As Integer = 0
            While (wypelnij <= (iloscKolumn * iloscWierszy - 1) - 2)
                Dim currentListaTakichSamych As New List(Of Integer)
                For l As Integer = 0 To levelTrudnosci Step 1
                    currentListaTakichSamych.Add(randomNum.Next(0, 2))
                Next
                Dim unikat As Boolean = False
                For k As Integer = 0 To ListaList.Count - 1 Step 1
                    Dim lacznik As Integer = 0
                    For p As Integer = 0 To ListaList.Item(k).Count - 1 Step 1
                        If currentListaTakichSamych.Item(p) = ListaList.Item(k).Item(p) Then
                            lacznik += 1
                        End If
                    Next
                    If lacznik = 6 Then
                        unikat = False
                        Exit For
                    End If
                    unikat = True
                Next
                If unikat = True Then
                    ListaList.Add(currentListaTakichSamych)
                    wypelnij += 1
                End If
            End While
        End If


        ' Pole
        For i As Integer = 0 To iloscKolumn - 1 Step 1
            For j As Integer = 0 To iloscWierszy - 1 Step 1
                Dim pp As New Panel
                Dim uniq As Boolean = True

                ' Rejection-samples a pattern index not yet placed, so patterns land in random
                ' cells; Pozycja has one slot per cell, so every cell finds one.
                While 1 = 1
                    ' Blockada aby nie bylo kilka takich samych

                    Dim ranDomNumberdowybraniaelementu As Integer = randomNum.Next(0, Pozycja.Count)
                    If Pozycja.Item(ranDomNumberdowybraniaelementu) = False Then
                        Pozycja.Item(ranDomNumberdowybraniaelementu) = True

                        With pp
                            .Size = New Size(75, 50)
                            ' Tiles are 75x50 on a 78x53 step, leaving a 3 px gap between
                            ' neighbors.
                            .Location = New Point(10 + 78 * j, 10 + 53 * i)
                            .BorderStyle = BorderStyle.FixedSingle
                        End With
                        For k As Integer = 0 To ListaList.Item(ranDomNumberdowybraniaelementu).Count - 1 Step 1
                            Dim l As New Label()
                            With l
                                .AutoSize = False
                                .Size = New Size(25, 25)
                                .BackColor = listaKolorow.Item(ListaList.Item(ranDomNumberdowybraniaelementu).Item(k))
                                ' Name keeps the color index as text; the handlers use it to look
                                ' the base color up again in listaKolorow.
                                .Name = ListaList.Item(ranDomNumberdowybraniaelementu).Item(k).ToString
                                ' Digits are written on the squares only when pokazcyfry is False.
                                If pokazcyfry = False Then
                                    .Text = ListaList.Item(ranDomNumberdowybraniaelementu).Item(k).ToString
                                    .ForeColor = Color.Black
                                End If
                                .Cursor = Cursors.Hand
                                ' The six labels form two rows of three: k 0..2 on top and 3..5
                                ' below.
                                If k < 3 Then
                                    .Location = New Point(0 + 25 * k, 0)
                                Else
                                    .Location = New Point(0 + 25 * (k - 3), 25)
                                End If
                                .TextAlign = ContentAlignment.MiddleCenter

                            End With
                            AddHandler l.Click, AddressOf Label_click
                            AddHandler l.MouseEnter, AddressOf mouseEnterGlow
                            AddHandler l.MouseLeave, AddressOf mouseleaveGlow
                            pp.Controls.Add(l)
                        Next
                        ' Only the two tiles that got the shared target pattern are named
                        ' "prawda"; Label_click and koniecgry judge tiles by this name.
                        If ranDomNumberdowybraniaelementu = 0 Or ranDomNumberdowybraniaelementu = 1 Then
                            pp.Name = "prawda"
                        Else
                            pp.Name = "falsz"
                        End If
                        Exit While
                    End If
                End While



                _Panel.Controls.Add(pp)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Handles a click on any square but acts on its whole tile through Parent; the first accepted
    ''' click records the tile, and the second judges the pair.
    ''' </summary>
    Public Sub Label_click(sender As Object, ByVal e As System.EventArgs)
        Dim rresult As Boolean = False
        ' A hovered tile (alpha 225) becomes picked (alpha 255). A tile already picked, or in any
        ' other color state, is reset to idle and the pick is cleared, so clicking a picked tile
        ' again deselects it.
        If DirectCast(sender, Label).BackColor = Color.FromArgb(225, listaKolorow.Item(DirectCast(sender, Label).Name)) Then
            ' Te etapleciki na pierwszym obrazku'
            For Each k As Label In DirectCast(sender, Label).Parent.Controls
                k.BackColor = Color.FromArgb(255, listaKolorow.Item(k.Name))
            Next
        Else
            'Zmiana kolorystyki na rozswietloen ioraz zmiana sztucznej ramki + jakas muzyczka'
            For Each k As Label In DirectCast(sender, Label).Parent.Controls
                k.BackColor = listaKolorow.Item(k.Name)
                selected = ""
            Next
            Exit Sub
        End If

        ' Jest porowanie 
        If selected = "" Then
            ' First pick: only the tile's name is stored, and the tile stays at alpha 255 as a
            ' marker.
            selected = DirectCast(sender, Label).Parent.Name.ToString
        Else
            If selected = "prawda" Then
                ' Prawda
                If DirectCast(sender, Label).Parent.Name.ToString = "prawda" Then
                    ' Reached only through the other matching tile, because clicking the already
                    ' picked one takes the reset branch above.
                    For Each k As Label In DirectCast(sender, Label).Parent.Controls
                        k.BackColor = Color.LightGreen
                    Next

                    ' DoEvents before Sleep paints the new color before the UI thread blocks for
                    ' half a second; the second call handles messages queued during the pause.
                    Application.DoEvents()
                    Threading.Thread.Sleep(500)
                    Application.DoEvents()

                    selected = ""
                    rresult = True
                Else
                    ' Falsz
                    selected = ""
                    For Each k As Label In DirectCast(sender, Label).Parent.Controls
                        k.BackColor = Color.Tomato
                    Next

                    Application.DoEvents()
                    Threading.Thread.Sleep(500)
                    Application.DoEvents()
                    ' A wrong second tile after a correct first pick resets every tile to idle,
                    ' with no point loss.
                    For Each pnl As Panel In publicPanel.Controls
                        For Each lbl As Label In pnl.Controls
                            lbl.BackColor = listaKolorow.Item(lbl.Name)
                        Next
                    Next
                End If
            Else
                'Kiedy poprzedni przycisk jest false'
                selected = ""
                ' A first pick that was not part of the pair costs points, whatever the second
                ' tile is.
                For Each k As Label In DirectCast(sender, Label).Parent.Controls
                    k.BackColor = Color.Tomato
                Next
                ' The penalty is Floor(iloscKolumn/3), e.g. 1 for 3 and 2 for 8; the score never
                ' drops below 0.
                If punkty - Math.Floor(iloscKolumn / 3) > 0 Then
                    punkty -= Math.Floor(iloscKolumn / 3)
                    publiclabel.Text = punkty
                Else
                    punkty = 0
                    publiclabel.Text = punkty
                End If

                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()
                For Each pnl As Panel In publicPanel.Controls
                    For Each lbl As Label In pnl.Controls
                        lbl.BackColor = listaKolorow.Item(lbl.Name)
                    Next
                Next
            End If


        End If
        If rresult Then
            ' The reward grows with board size, Floor(cells/3), e.g. 3 on a 3x3 board and 21 on
            ' 8x8; the matched tiles are left green and picked rather than reset.
            punkty += Math.Floor((iloscKolumn * iloscWierszy) / 3)
            publiclabel.Text = punkty
            ' With reaktywator equal to 1 the round ends here without notifying any form.
            If reaktywator = 1 Then

            Else
                checker()


            End If
        Else
            'nic
        End If

    End Sub

    'reaktywator mozna uzyskac ze strony w onformation text'
    Private Sub checker()
        ' Checks the form types in this fixed order and notifies only the first one found open by
        ' calling its Reaktywacja; if none is open, nothing happens.
        If System.Windows.Forms.Application.OpenForms().OfType(Of Wybieranie_takich_samych_kwadratow).Any Then
            Wybieranie_takich_samych_kwadratow.Reaktywacja()
            Exit Sub
        End If

        If System.Windows.Forms.Application.OpenForms().OfType(Of dzien5).Any Then
            dzien5.dzien5_zadanie1.Reaktywacja()
            Exit Sub
        End If

        If System.Windows.Forms.Application.OpenForms().OfType(Of dzien10).Any Then
            dzien10.dzien10_zadanie1.Reaktywacja()
            Exit Sub
        End If

        If System.Windows.Forms.Application.OpenForms().OfType(Of dzien14).Any Then
            dzien14.dzien14_zadanie1.Reaktywacja()
            Exit Sub
        End If

        If System.Windows.Forms.Application.OpenForms().OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie1.Reaktywacja()
            Exit Sub
        End If

        If System.Windows.Forms.Application.OpenForms().OfType(Of losowe_treningi).Any Then
            losowe_treningi.TreningMentalny_podobienstwa.Reaktywacja()
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Lights a whole idle tile to alpha 225, the state Label_click requires before accepting a
    ''' pick; picked, green or red tiles do not match and are left alone.
    ''' </summary>
    Public Sub mouseEnterGlow(ByVal sender As Object, ByVal e As System.EventArgs)
        If DirectCast(sender, Label).BackColor = listaKolorow.Item(DirectCast(sender, Label).Name) Then
            For Each k As Label In DirectCast(sender, Label).Parent.Controls
                k.BackColor = Color.FromArgb(225, listaKolorow.Item(k.Name))
            Next
        End If
    End Sub
    Public Sub mouseleaveGlow(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a tile still in the hover state returns to idle, so a tile picked while hovered
        ' keeps its alpha 255 after the mouse leaves.
        If DirectCast(sender, Label).BackColor = Color.FromArgb(225, listaKolorow.Item(DirectCast(sender, Label).Name)) Then
            'Te etapleciki na pierwszym obrazku'
            For Each k As Label In DirectCast(sender, Label).Parent.Controls
                k.BackColor = listaKolorow.Item(k.Name)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows the matching pair at full alpha; other tiles keep whatever color they currently have.
    ''' </summary>
    Public Sub koniecgry()
        'Kiedy rozwiaze zobaczy pozostale pola prawidlowe'

        For Each pan As Panel In publicPanel.Controls
            If pan.Name = "prawda" Then
                For Each lbl As Label In pan.Controls
                    lbl.BackColor = Color.FromArgb(255, listaKolorow.Item(lbl.Name))
                Next
            End If
        Next
    End Sub
End Class
