' Runs a memory pair-matching game on a host panel: wygenerujPlansze builds a grid of face-down
' tile panels, gives each pair a shared symbol index in its Name, and then shows them. A tile's
' state is held in its BackColor: light blue is face down, Black is face down under the pointer,
' Blue is the first tile turned in a round, and White is a matched tile. The click handler turns
' tiles two at a time and scores a match at once. On a mismatch it starts Timer3 on whichever host
' form is open, and kontynuuj turns the tiles back and takes off points. ktoryto, wybrany and
' nierusz carry each round between these calls, so wygenerujPlansze must run before any click.
Imports System.IO
Public Class cwiczenie9_pam_memory_Class
    Dim zasoby As New Zasoby
    Public lista_paneli As New List(Of Panel)
    Dim listaObrazkowWylosowanychas As New List(Of Bitmap)
    ''' <summary>
    ''' One flag per panel, in the same order as lista_paneli, marking panels that already have a
    ''' symbol index while dealing.
    ''' </summary>
    Dim truefalse As New List(Of Boolean)
    Dim random As New Random
    Public punkty As Double
    Dim publiclabel As Label
    Private _wysokosc As Integer
    Private _szerokosc As Integer
    Public msg As Boolean
    Private rewers As Bitmap
    Private rewers2 As Bitmap
    Public listaKolorow As New List(Of Color)
    Dim _proc As Double
    Dim ktoryto As Boolean     'zeby wiedziec ktory to od przodu a ktory od tylu
    ''' <summary>
    ''' Field initialisers run in order, so the list already exists and this starts at 0; it later
    ''' holds the Name of the first tile turned in a round.
    ''' </summary>
    Dim wybrany As Integer = listaObrazkowWylosowanychas.Count 'zeby znać indeks wybranego
    Dim myszJestNad As String
    ''' <summary>
    ''' True while a compared pair is on show; the click handler ignores every click until it is
    ''' cleared.
    ''' </summary>
    Public nierusz As Boolean = False
    Public shp As Panel
    ''' <summary>
    ''' Disposes the previous back images, then loads each back from Data\Bitmap under the start-up
    ''' path when the file exists, otherwise from the embedded resource; rewers is the plain back
    ''' and rewers2 the hover back.
    ''' </summary>
    Public Sub generujTylkart()
        If rewers IsNot Nothing Then rewers.Dispose()
        If rewers2 IsNot Nothing Then rewers2.Dispose()
        If File.Exists(Application.StartupPath & "\Data\Bitmap\memory_back.bmp") Then
            rewers = New Bitmap(Application.StartupPath & "\data\bitmap\memory_back.bmp")
        Else
            rewers = My.Resources.memory_back
        End If

        If File.Exists(Application.StartupPath & "\Data\Bitmap\memory_back2.bmp") Then
            rewers2 = New Bitmap(Application.StartupPath & "\data\bitmap\memory_back2.bmp")
        Else
            rewers2 = My.Resources.memory_back2
        End If
    End Sub
    ''' <summary>
    ''' Resets every per-board list and the symbol pool, builds hidden panels of wysokosc rows by
    ''' szerokosc columns, picks distinct symbols, deals each index onto two random panels, and only
    ''' then shows the panels; proc scales every size and offset.
    ''' </summary>
    Public Sub wygenerujPlansze(ByRef _panel As Panel, wysokosc As Integer, szerokosc As Integer, lewel As Integer, ByRef labelPkt As Label, proc As Double)
        _proc = proc
        generujTylkart()
        ''' GENEROWANIE I DODANIE PO JEDNYM Z ZNACZKOW 
        publiclabel = labelPkt
        zasoby.listaZnaczkow.Clear()
        zasoby.listaznaczkowTrueFalse.Clear()
        zasoby.generujListeZnaczkow()
        truefalse.Clear()
        lista_paneli.Clear()
        listaObrazkowWylosowanychas.Clear()

        ' Half the tile count, kept as an Integer; a 4 by 4 board gives 16 / 2 = 8 distinct
        ' symbols, each used on two tiles.
        Dim liczbaListZnaczkami As Integer = wysokosc * szerokosc / 2
        ' The extra symbols are added only when the base list is shorter than the board needs.
        If liczbaListZnaczkami > zasoby.listaZnaczkow.Count Then
            zasoby.generujListeZnaczkow_dodatkowych()
        End If
        _wysokosc = wysokosc
        _szerokosc = szerokosc
        For i As Integer = 0 To wysokosc - 1
            For j As Integer = 0 To szerokosc - 1
                truefalse.Add(False)
                Dim p As New Panel
                p.Size = New Size(74 * proc, 74 * proc)
                ' Tiles are 74*proc wide on a 75*proc step, which leaves a gap of proc pixels;
                ' with proc = 1 the column j = 2 starts at x = 5 + 150 = 155.
                p.Location = New Point(5 + (75 * proc) * j, 5 + (75 * proc) * i)
                p.BackColor = Color.FromArgb(85, 164, 235)
                p.BackgroundImage = rewers
                p.BackgroundImageLayout = ImageLayout.Zoom
                p.Visible = False
                p.Cursor = Cursors.Hand
                _panel.Controls.Add(p)
                lista_paneli.Add(p)
                AddHandler p.MouseEnter, AddressOf _pan_MouseEnter
                AddHandler p.MouseLeave, AddressOf _pan_MouseLeave
                AddHandler p.MouseClick, AddressOf _pan_Mouseclick
            Next
        Next

        '        **WYLOSOWANIE KAFELKOW I DODANIE NAZW DO PANELI z listaZnaczkow
        Dim ii As Integer = 0
        ' A drawn index is kept only while its flag in listaznaczkowTrueFalse is still False, so
        ' the chosen symbols all differ; repeat draws are retried.
        While ii < liczbaListZnaczkami
            Dim liczba As Integer = random.Next(0, zasoby.listaZnaczkow.Count)
            If zasoby.listaznaczkowTrueFalse(liczba) = False Then
                listaObrazkowWylosowanychas.Add(zasoby.listaZnaczkow(liczba))
                zasoby.listaznaczkowTrueFalse(liczba) = True
                ii += 1
            End If
        End While

        Dim liczbaTemp As Integer = liczbaListZnaczkami


        ' Makes two passes (jjj = 0 and 1). In each pass, symbol j goes to a random panel whose
        ' truefalse flag is still False, so with an even tile count every index becomes the Name
        ' of exactly two panels.
        Dim jjj As Integer = 0
        Do

            For j As Integer = 0 To listaObrazkowWylosowanychas.Count - 1
                While (True)
                    Dim liczba As Integer = random.Next(0, lista_paneli.Count)
                    If truefalse(liczba) = False Then
                        truefalse(liczba) = True
                        lista_paneli(liczba).Name = j.ToString
                        lista_paneli(liczba).BackgroundImageLayout = ImageLayout.Stretch


                        Exit While
                    End If
                End While
            Next

            jjj += 1
        Loop While jjj <= 1
        ' Clears both round flags so a new board starts on its first tile and accepts clicks, even
        ' if the last board ended in the middle of a round or during a mismatch delay.
        ktoryto = False 'bardzo wazne posatwic false
        nierusz = False
        For i As Integer = 0 To lista_paneli.Count - 1
            lista_paneli(i).Visible = True
        Next


    End Sub

    ''' <summary>
    ''' Hover affects face-down tiles only, skipping Blue and White ones; the Black it sets is the
    ''' state the click handler requires before it reveals a tile.
    ''' </summary>
    Public Sub _pan_MouseEnter(sender As Object, e As EventArgs)
        If CType(sender, Panel).BackColor = Color.White Or CType(sender, Panel).BackColor = Color.Blue Then Exit Sub

        CType(sender, Panel).BackColor = Color.Black
        CType(sender, Panel).BackgroundImage = rewers2
        CType(sender, Panel).BackgroundImageLayout = ImageLayout.Stretch
        myszJestNad = CType(sender, Panel).Name 'pobiera czyje jest od przodu

    End Sub
    Public Sub _pan_MouseLeave(sender As Object, e As EventArgs)
        If CType(sender, Panel).BackColor = Color.White Or CType(sender, Panel).BackColor = Color.Blue Then Exit Sub

        CType(sender, Panel).BackColor = Color.FromArgb(85, 164, 235)
        CType(sender, Panel).BackgroundImage = rewers
        CType(sender, Panel).BackgroundImageLayout = ImageLayout.Stretch
        myszJestNad = ""

    End Sub
    ''' <summary>
    ''' Works in rounds of two clicks: the first reveals a tile and stores its Name in wybrany, and
    ''' the second reveals another tile and compares the two Names.
    ''' </summary>
    Public Sub _pan_Mouseclick(sender As Object, e As EventArgs)
        If nierusz = True Then Exit Sub ''zeby nie odkrywal kafelkow kiedy trwa porownianie a kamienie sa odwracane spowrotem

        If ktoryto = False Then     'jest odwrócony tylem

            If CType(sender, Panel).BackColor <> Color.Black Then Exit Sub   'jezeli jest odsłonięty to nei licz
            CType(sender, Panel).BackColor = Color.Blue
            ' The face is a ShapedPanel child inset by 2 pixels and sized from Width on both axes,
            ' so it is square; the panel Name serves as the index into the chosen symbols.
            Dim shp As New ShapedPanel
            shp.BackgroundImage = listaObrazkowWylosowanychas.Item(CType(sender, Panel).Name)
            shp.BackColor = Color.White
            shp.BackgroundImageLayout = ImageLayout.Zoom
            shp.Size = New Size(CType(sender, Panel).Width - 4, CType(sender, Panel).Width - 4)
            shp.Location = New Point(2, 2)
            CType(sender, Panel).Controls.Add(shp)

            wybrany = CType(sender, Panel).Name
            ktoryto = True
        Else '' ktoryto = true
            ' The first tile is Blue by now, so clicking it again exits here, and a tile can never
            ' be paired with itself.
            If CType(sender, Panel).BackColor <> Color.Black Then Exit Sub   'jezeli jest odsłonięty to nei licz
            Dim shp As New ShapedPanel
            shp.BackgroundImage = listaObrazkowWylosowanychas.Item(CType(sender, Panel).Name)
            shp.BackColor = Color.White
            shp.BackgroundImageLayout = ImageLayout.Zoom
            shp.Size = New Size(CType(sender, Panel).Width - 4, CType(sender, Panel).Width - 4)
            shp.Location = New Point(2, 2)
            CType(sender, Panel).Controls.Add(shp)

            Me.shp = CType(sender, Panel) '!!! referencja  od razu na ten któý przysłał event
            nierusz = True 'tylko door to tego zeby zapobiec przypadkowemu kliknięciu w czasie misu timera i czas delay

            ' A match turns both panels that carry this index White with an arrow cursor, which
            ' keeps them out of hover and click handling.
            If Me.shp.Name = wybrany Then
                For i As Integer = 0 To lista_paneli.Count - 1
                    If lista_paneli.Item(i).Name = wybrany Then
                        lista_paneli.Item(i).BackColor = Color.White
                        lista_paneli(i).Cursor = Cursors.Arrow
                    End If
                Next

                ' Each pair earns width*height/15 points, which is 16/15 (about 1.07) on a 4 by 4
                ' board; the label shows only the floored total.
                punkty += (_szerokosc * _wysokosc) / 15
                publiclabel.Text = (Math.Floor(punkty)).ToString


                'sprawdzenie czy juz ukazano wszystkie kafelki
                Dim bo As Boolean = True
                ' The board counts as finished only when every panel is White.
                For i As Integer = 0 To lista_paneli.Count - 1
                    If lista_paneli(i).BackColor <> Color.White Then bo = False
                Next
                If bo = True Then
                    ' refreshPanel runs on the first host form type found open, in this order; if
                    ' none is open, nothing is refreshed.
                    If Application.OpenForms.OfType(Of cwiczenie9_pam_memory).Any Then
                        cwiczenie9_pam_memory.refreshPanel()
                    ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                        losowe_treningi.TechnikiPamieciowe_memory.refreshPanel()
                    ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                        dzien17.dzien17_zadanie1.refreshPanel()
                    ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
                        dzien26.dzien26_zadanie1.refreshPanel()
                    ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                        dzien29.dzien29_zadanie1.refreshPanel()
                    ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                        dzien29.dzien29_zadanie1.refreshPanel()
                    ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
                        dzien2.dzien2_zadanie1.refreshPanel()
                    End If

                End If
                ktoryto = False
                nierusz = False
                Return
            Else         'jezeli wybrano nie ten kafelek to zakryc spowrotem po czym rozpatrze czy to juz kociec gry ( czy wszystkie kafelki sa odkryte i można się cieszyć)
                ' nierusz stays True and blocks clicks until kontynuuj clears it; Timer3 starts on
                ' the first host form type found open.
                If Application.OpenForms.OfType(Of cwiczenie9_pam_memory).Any Then
                    cwiczenie9_pam_memory.Timer3.Start()
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TechnikiPamieciowe_memory.Timer3.Start()
                ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
                    dzien17.dzien17_zadanie1.Timer3.Start()
                ElseIf Application.OpenForms.OfType(Of dzien26).Any Then
                    dzien26.dzien26_zadanie1.Timer3.Start()
                ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
                    dzien29.dzien29_zadanie1.Timer3.Start()
                ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
                    dzien2.dzien2_zadanie1.Timer3.Start()
                End If

            End If
        End If

    End Sub

    Private Sub zwolnijKontrolki(ByVal p As Panel)
        ' The children are copied to an array first, because disposing a control removes it from
        ' its parent's Controls collection while the loop walks it.
        For Each c As Control In p.Controls.Cast(Of Control)().ToArray()
            c.Dispose()
        Next
    End Sub

    Public Sub kontynuuj(ByRef shap As Panel)  'skoro game sie popelnil to zakryj te dwa odkryte zeby dalo sie grac dalej (modul: dzien7 )

        ' The second tile keeps its BackColor; if it is still Black, the pointer is over it, so it
        ' gets the hover back instead of the plain one.
        If shap.BackColor = Color.Black Then
            shap.BackgroundImage = Nothing
            zwolnijKontrolki(shap)
            shap.Controls.Clear()
            shap.BackgroundImage = rewers2       'odwroc rewersem
            shap.BackgroundImageLayout = ImageLayout.Stretch
        Else
            shap.BackgroundImage = Nothing
            zwolnijKontrolki(shap)
            shap.Controls.Clear()
            shap.BackgroundImage = rewers       'odwroc rewersem
            shap.BackgroundImageLayout = ImageLayout.Stretch
        End If


        ' The first tile of the round is found by its Name and reset to the light blue face-down
        ' look; its partner has the same Name and goes through the same reset.
        For i As Integer = 0 To lista_paneli.Count - 1
            If lista_paneli.Item(i).Name = wybrany Then
                zwolnijKontrolki(lista_paneli.Item(i))
                lista_paneli.Item(i).Controls.Clear()
                lista_paneli.Item(i).BackgroundImage = Nothing
                lista_paneli.Item(i).BackColor = Color.FromArgb(85, 164, 235)
                lista_paneli.Item(i).BackgroundImage = rewers
                lista_paneli.Item(i).BackgroundImageLayout = ImageLayout.Stretch

            End If

        Next
        ' A mismatch costs width*height/30, half a match reward, which is 16/30 (about 0.53) on a
        ' 4 by 4 board; when the result would be zero or less, the label shows 0 and punkty stays
        ' as it was.
        If punkty - ((_szerokosc * _wysokosc) / 30) <= 0 Then
            publiclabel.Text = CType(0, String)
        Else
            punkty -= (_szerokosc * _wysokosc) / 30

            publiclabel.Text = (Math.Floor(punkty)).ToString

        End If

        ' Clearing both flags ends the round and lets clicks through again.
        ktoryto = False
        nierusz = False
    End Sub


End Class
