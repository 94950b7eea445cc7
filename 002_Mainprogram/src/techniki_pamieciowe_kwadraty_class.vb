' Builds and runs a memory game on a WinForms panel: an odd-sized square grid of labels holding
' shuffled consecutive numbers or letter names, with a red middle cell. The calls go in this
' order: stworzTabeleKwadratow fills and shows the grid, UkryjTabeleKwadratow hides the values and
' enables clicks, _Label_click lets the player type guesses into cells, koloRatunkowe can
' optionally mark some free cells as given, and _Label_Popraw scores the answers. All methods
' share one TableLayoutPanel and the kontroler flag. Any cell named "srodek" is skipped by hiding,
' clicking and scoring. When a round fails with one life left, checker passes the points to
' whichever known form is open.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Windows.Forms.ImeMode
Public Class techniki_pamieciowe_kwadraty_class

    ''' <summary>
    ''' One generator serves every draw in the class: grid values, appended letters and lifeline
    ''' cells.
    ''' </summary>
    Private RandomNum As New Random()
    ''' <summary>
    ''' The single grid reused by every build; each build disposes its old children instead of
    ''' creating a new panel.
    ''' </summary>
    Private _TableLayoutPanel As New TableLayoutPanel
    ''' <summary>
    ''' Reset to False on each build and set True only by UkryjTabeleKwadratow; _Label_click ignores
    ''' clicks while it is False, so cells can't be opened while values are still visible.
    ''' </summary>
    Private kontroler As Boolean = False
    Private zasoby As New Zasoby
    ''' <summary>
    ''' Lives left, set from outside; a failed round in _Label_Popraw decrements it, or calls
    ''' checker instead when it is 1.
    ''' </summary>
    Public zycia As Integer
    ''' <summary>
    ''' Set by _Label_Popraw: True after a passed round, False after a failed round that still
    ''' leaves lives.
    ''' </summary>
    Public poziomwyzej As Boolean = True

    Public Sub stworzTabeleKwadratow(ByRef _panel As Panel, ByVal poziomTrudnosci As Integer, ByVal iloscelementow As Integer, ByVal rodzaj As Boolean, ByVal pzt As Integer) 'generowanie pani widoku
        'zmienne pomocnicze
        'ilość rekordów w momecie stworzenia widoku
        'rodzaj IMEMODE false jesli litery
        'rodzaj IMEMODE true jesli cyfry

        'czyszczenie poprzedniego stworzonego widoku
        _panel.Controls.Clear()
        ' The children are copied before Clear because Clear only detaches them; ZwolnijKontrolke
        ' then disposes each label and its font.
        Dim stareKontrolki As List(Of Control) = _TableLayoutPanel.Controls.OfType(Of Control)().ToList()
        _TableLayoutPanel.Controls.Clear()
        For Each staraKontrolka As Control In stareKontrolki
            ZwolnijKontrolke(staraKontrolka)
        Next
        _TableLayoutPanel.ColumnStyles.Clear()
        _TableLayoutPanel.RowStyles.Clear()



        'ustawienie rozmiarów kratki widoku
        Dim rozmiar As Integer = 1 + poziomTrudnosci * 2
        ' rozmiar = 1 + 2*poziomTrudnosci is always odd, e.g. 1 gives 3x3 and 2 gives 5x5, so
        ' exactly one middle cell exists.
        _TableLayoutPanel.ColumnCount = rozmiar
        _TableLayoutPanel.RowCount = rozmiar

        _TableLayoutPanel.Margin = New Padding(0, 0, 0, 0)
        _TableLayoutPanel.Dock = DockStyle.Fill
        kontroler = False

        _TableLayoutPanel.Enabled = True

        'generacja kratki
        For k As Integer = 0 To (_TableLayoutPanel.ColumnCount - 1) Step 1
            ' Every column and row gets the same percentage, so cells share the panel equally
            ' whatever their count.
            _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        Next

        For l As Integer = 0 To (_TableLayoutPanel.RowCount - 1) Step 1
            _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        Next

        ' For a 5x5 grid, (5-1)/2 = 2, the middle index in both directions.
        Dim snk As Integer = Floor((_TableLayoutPanel.ColumnCount - 1) / 2) 'wyliczanie srodka kratki

        Dim poziomZT As Integer = pzt - Floor(pzt / 10) * 10 'wyciagniecie cyfry rekordow do zapamietania np. 25-> 5
        Dim NumerTrudnosci As Integer = 0
        ' NumerTrudnosci is the offset below the first value, so values start at NumerTrudnosci+1.
        ' For example, pzt 5 gives 4*5 = 20, pzt 15 gives 25*2 = 50 and pzt 37 gives 49*4 = 196.
        ' Because each range excludes its ends, exact multiples of 10 and values of 100 or more
        ' fall to Else and get 0.
        If pzt < 10 Then
            NumerTrudnosci = (poziomZT - 1) * (poziomZT) 'tylko po prostu 9 poziomów trudnosci co za 9 rekordów
        ElseIf pzt > 10 And pzt < 20 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 2
        ElseIf pzt > 20 And pzt < 30 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 3
        ElseIf pzt > 30 And pzt < 40 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 4
        ElseIf pzt > 40 And pzt < 50 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 5
        ElseIf pzt > 50 And pzt < 60 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 6
        ElseIf pzt > 60 And pzt < 70 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 7
        ElseIf pzt > 70 And pzt < 80 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 8
        ElseIf pzt > 80 And pzt < 90 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 9
        ElseIf pzt > 90 And pzt < 100 Then
            NumerTrudnosci = (poziomZT * poziomZT) * 10
        Else
            NumerTrudnosci = 0
        End If

        Dim list As New List(Of Integer) 'targetowana lista wyburzanych liczb
        Dim LLiter As New List(Of String)

        'jesli cyfry
        If rodzaj Then

            ' poziom is the cell count; plansza keeps one used-flag per candidate value, at index
            ' value-1.
            Dim poziom As Integer = _TableLayoutPanel.RowCount * _TableLayoutPanel.ColumnCount
            Dim plansza As New List(Of Boolean) 'definiowanie jako tablicy wielowymiarowej buli
            For i = 0 To poziom - 1 + NumerTrudnosci Step 1
                plansza.Add(False)
            Next
            Dim tmp_licznik As Integer = 0

            While (tmp_licznik <= poziom - 1)
                ' The upper bound of Next is exclusive, so draws cover N+1..N+poziom, and drawing
                ' repeats until each value is taken once. For example, a 3x3 grid with N = 20
                ' yields 21..29 in random order.
                Dim temp As Integer = RandomNum.Next(1 + NumerTrudnosci, poziom + 1 + NumerTrudnosci)
                Dim temp2 As Integer = temp
                If plansza(temp2 - 1) = False Then
                    plansza(temp2 - 1) = True
                    list.Add(temp)
                    tmp_licznik += 1
                End If
            End While
            'jesli litery
        Else
            Dim poziom As Integer = _TableLayoutPanel.RowCount * _TableLayoutPanel.ColumnCount 'zmienna z poziomem
            Dim plansza As New List(Of Boolean) 'targetowana lista wyburzanych liter
            ' Offset letters are used only while the highest value stays below the LetterType
            ' count minus one; otherwise the fallback below starts letters from 1.
            If poziom - 1 + NumerTrudnosci < [Enum].GetValues(GetType(Zasoby.LetterType)).Length - 1 Then
                For i = 0 To poziom - 1 + NumerTrudnosci Step 1 'zapelnienie buli falszami
                    plansza.Add(False)
                Next
                Dim tmp_licznik As Integer = 0
                While (tmp_licznik <= poziom - 1)
                    Dim temp As Integer = RandomNum.Next(1 + NumerTrudnosci, poziom + 1 + NumerTrudnosci)
                    Dim temp2 As Integer = temp
                    If plansza(temp2 - 1) = False Then
                        plansza(temp2 - 1) = True
                        ' Each drawn value becomes the name of the matching LetterType member.
                        LLiter.Add(CType(temp, Zasoby.LetterType).ToString())
                        tmp_licznik += 1
                    End If
                End While
            Else
                ' The fallback turns the offset into a count of cells that get a second letter.
                ' For example, pzt 5 gives 20/10 = 2 and pzt 39 gives (324-250)/10 = 7.4, stored
                ' as 7. pzt 15 gives (50-90)/10, which is negative, so no letters are added. Any
                ' result of zero or below adds none.
                If pzt < 10 Then
                    NumerTrudnosci = NumerTrudnosci / 10
                ElseIf pzt > 10 And pzt < 20 Then
                    NumerTrudnosci = (NumerTrudnosci - 90) / 10
                ElseIf pzt > 20 And pzt < 30 Then
                    NumerTrudnosci = (NumerTrudnosci - 150) / 10
                ElseIf pzt > 30 And pzt < 40 Then
                    NumerTrudnosci = (NumerTrudnosci - 250) / 10
                Else
                    NumerTrudnosci = 0
                End If

                For i = 0 To poziom - 1 Step 1 'zapelnienie buli falszami
                    plansza.Add(False)
                Next
                Dim tmp_licznik As Integer = 0
                ' When cells outnumber letter values, a draw above M (the enum count minus one)
                ' has whole multiples of M removed, e.g. M+3 becomes 3, so letters repeat.
                If poziom - 1 > [Enum].GetValues(GetType(Zasoby.LetterType)).Length - 1 Then
                    While (tmp_licznik <= poziom - 1)
                        Dim temp2 As Integer = RandomNum.Next(1, poziom + 1)

                        If plansza(temp2 - 1) = False Then
                            plansza(temp2 - 1) = True
                            If temp2 > [Enum].GetValues(GetType(Zasoby.LetterType)).Length - 1 Then
                                Dim temp3 As Integer = Floor(temp2 / ([Enum].GetValues(GetType(Zasoby.LetterType)).Length - 1))

                                LLiter.Add(CType(temp2 - (temp3 * ([Enum].GetValues(GetType(Zasoby.LetterType)).Length - 1)), Zasoby.LetterType).ToString())
                            Else
                                LLiter.Add(CType(temp2, Zasoby.LetterType).ToString())
                            End If
                            tmp_licznik += 1
                        End If
                    End While
                Else
                    While (tmp_licznik <= poziom - 1)
                        ' Otherwise values 1..poziom map directly onto LetterType members.
                        Dim temp2 As Integer = RandomNum.Next(1, poziom + 1)

                        If plansza(temp2 - 1) = False Then
                            plansza(temp2 - 1) = True
                            LLiter.Add(CType(temp2, Zasoby.LetterType).ToString())
                            tmp_licznik += 1
                        End If
                    End While

                End If

                ' listaliter marks cells that already got a second letter, so no cell gets two.
                Dim listaliter As New List(Of Boolean)
                For i = 0 To LLiter.Count - 1 Step 1 'zapelnienie buli falszami
                    listaliter.Add(False)
                Next
                Dim cou As Integer = 0
                ' NumerTrudnosci distinct cells get a letter appended; the first chosen cell gets
                ' LetterType 1, the second gets 2, and so on.
                While cou <= NumerTrudnosci - 1
                    Dim temp As Integer = RandomNum.Next(0, LLiter.Count)
                    If listaliter(temp) = False Then
                        listaliter(temp) = True
                        LLiter(temp) = LLiter(temp).ToString & CType(cou + 1, Zasoby.LetterType).ToString()
                        cou += 1

                    End If
                End While
            End If
        End If

        ' total_li walks list or LLiter in fill order; each holds exactly RowCount*ColumnCount
        ' entries, one per cell.
        Dim total_li As Integer = 0
        'druk kratki i kratek
        For i As Integer = 0 To _TableLayoutPanel.RowCount - 1 Step 1
            For j As Integer = 0 To _TableLayoutPanel.ColumnCount - 1 Step 1
                Dim Label As New Label
                Label.Visible = True
                If rodzaj Then
                    Label.Text = list(total_li).ToString()
                    total_li += 1
                Else
                    Label.Text = LLiter(total_li).ToString()
                    total_li += 1
                End If
                Label.TextAlign = ContentAlignment.MiddleCenter
                Label.Font = New Font("Arial", 20, FontStyle.Bold)
                Label.Margin = New Padding(0, 0, 0, 0)
                Label.Dock = DockStyle.Fill
                Label.ForeColor = Color.Black

                'przydzielenie miejsca dla słowa matka
                If i = snk And j = snk Then
                    Label.BackColor = Color.Red
                    Label.Name = "srodek"
                Else
                    Label.BackColor = Color.White
                    AddHandler Label.MouseUp, AddressOf _Label_click
                End If
                ' Add takes column then row, so i is the column and values fill the grid column by
                ' column.
                _TableLayoutPanel.Controls.Add(Label, i, j)
            Next
        Next
        _TableLayoutPanel.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single 'dodanie ramek kratki
        _panel.Controls.Add(_TableLayoutPanel) 'dodanie tableLayout do panela
    End Sub

    Public Sub UkryjTabeleKwadratow(ByRef _panel As Panel) 'ukrycieTabeliKwadratow
        ' Every child is a Label built by stworzTabeleKwadratow. A transparent text color hides
        ' the value while Text stays intact for scoring.
        For Each Lab As Label In _TableLayoutPanel.Controls
            If Lab.Name <> "srodek" Then
                Lab.Cursor = Cursors.Hand
                Lab.ForeColor = Color.Transparent ' od teraz będzie mozna kliknac i sprawdzic czy jest to słowo matka
            End If
        Next
        kontroler = True 'wlaczanie kliknięć
    End Sub

    ''' <summary>
    ''' Replaces the clicked cell's content with an input box the size of the cell.
    ''' </summary>
    Private Sub _Label_click(sender As Object, e As MouseEventArgs) 'kliknięcie na label
        If kontroler Then ' wylaczanie lub wlaczanie mozliwosci szukania swojus
            Dim punkty As New Point
            Dim size As New Size
            punkty = CType(sender, Label).Location
            size = CType(sender, Label).Size
            Dim temp As String = ""
            ' Location is relative to the grid, so GetChildAtPoint returns the clicked label
            ' itself.
            temp = _TableLayoutPanel.GetChildAtPoint(punkty).Text.ToString()

            Dim textBox As New TextBox
            Dim temp_Panel As New Panel
            temp_Panel.Size = size
            textBox.Location = New Point(1, 15)
            textBox.BorderStyle = BorderStyle.None
            textBox.TextAlign = HorizontalAlignment.Center
            textBox.Width = size.Width - 2
            textBox.Font = New Font("Arial", 20, FontStyle.Bold)

            textBox.CharacterCasing = CharacterCasing.Upper

            ' The offset centers the box vertically, with (cell height - box height)/2 pixels
            ' above it.
            Dim tempspace As Integer = (size.Height - textBox.Height) / 2
            textBox.Location = New Point(1, tempspace)
            temp_Panel.Controls.Add(textBox)
            ' Clearing first means clicking the same cell again throws away the earlier box and
            ' its answer.
            _TableLayoutPanel.GetChildAtPoint(punkty).Controls.Clear()

            _TableLayoutPanel.GetChildAtPoint(punkty).Controls.Add(temp_Panel)
            ' The box gets focus so typing starts at once; upper casing makes typed letters match
            ' the upper-case letter names compared in _Label_Popraw.
            textBox.Select()
        End If
    End Sub

    ''' <summary>
    ''' Builds a net score: +1 per cell whose box text equals the label text, and -1 per wrong,
    ''' blank or never-opened cell. Blank boxes are also filled with the expected text so the player
    ''' sees it.
    ''' </summary>
    Public Sub _Label_Popraw(ByRef punkty As Integer, ByVal dzien As Integer, ByVal poz As Integer) 'sprawdzenie gracza czy jest to dane - zalegle od zdrowia
        Dim licznik_dopisku As Integer
        Dim _ctrlChildcount As Integer = 0

        For Each Lab As Label In _TableLayoutPanel.Controls
            If Lab.Name <> "srodek" Then
                Dim _temp As String = Lab.Text
                If Lab.Controls.Count > 0 Then
                    For Each pan As Panel In Lab.Controls
                        For Each textBox As TextBox In pan.Controls
                            If textBox.Text = _temp Then
                                licznik_dopisku += (1 * poz)
                                pan.BackColor = Color.LawnGreen
                                textBox.BackColor = Color.LawnGreen
                                _ctrlChildcount += 1
                            ElseIf textBox.Text = Nothing Then
                                pan.BackColor = Color.Tomato
                                textBox.BackColor = Color.Tomato
                                textBox.Text = _temp.ToString
                                _ctrlChildcount -= 1
                            Else
                                pan.BackColor = Color.Tomato
                                textBox.BackColor = Color.Tomato
                                _ctrlChildcount -= 1
                            End If
                        Next
                    Next
                Else
                    Lab.BackColor = Color.Tomato
                    _ctrlChildcount -= 1
                End If
            End If

        Next


        ' With dzien = -1, poz is always added and there is no pass or fail check and no change to
        ' lives.
        If dzien = -1 Then
            punkty += (poz)
        Else
            ' A round passes only when the net is above zero. Of 8 cells, 5 right and 3 wrong
            ' gives 2 and passes, while 4 and 4 gives 0 and fails. A failed round still adds 1
            ' point and disables the grid.
            If _ctrlChildcount > 0 Then
                punkty += (poz)
                poziomwyzej = True
            Else
                punkty += 1
                _TableLayoutPanel.Enabled = False
                ' On the last life the points go to the owning form through checker instead of
                ' decrementing lives.
                If zycia = 1 Then
                    checker(punkty)
                Else
                    zycia -= 1
                    poziomwyzej = False
                End If

            End If
        End If


    End Sub


    ''' <summary>
    ''' A lifeline that marks some unanswered cells light blue and takes them out of play.
    ''' </summary>
    Public Sub koloRatunkowe(ByVal poziom As Integer, ByRef koloratunkowe As Integer)
        Dim listalabeli As New List(Of Label) 'lista labeli wolnych
        ' A cell counts as free if it was never opened or its box is still empty.
        For Each Lab As Label In _TableLayoutPanel.Controls
            If Lab.Name <> "srodek" Then
                If Lab.Controls.Count > 0 Then
                    For Each pan As Panel In Lab.Controls
                        Dim licznik_dopisku As Integer = 0
                        For Each textbox As TextBox In pan.Controls
                            If textbox.Text <> "" Then
                                licznik_dopisku += 1
                            End If
                        Next
                        If licznik_dopisku <= 0 Then
                            listalabeli.Add(Lab)
                        End If
                    Next
                Else
                    listalabeli.Add(Lab)
                End If
            End If
        Next
        ' The number of cells to give is 2 plus twice the tens digit of poziom, e.g. poziom 25
        ' gives 2 + 2*2 = 6.
        Dim tmp_krk As Integer = 2 + Floor(poziom / 10) * 2

        Dim tmp_li As New List(Of Label)
        ' With too few free cells, all of them are given. koloratunkowe is zeroed only if at least
        ' one cell was free; with none free it stays unchanged.
        If listalabeli.Count < tmp_krk Then 'jak nie ma tyle wolnych labeli co trzeba wypełnić to wypełniamy takie co sa
            If listalabeli.Count <> 0 Then
                For i As Integer = 0 To listalabeli.Count - 1 'wypełniania tych co ejst
                    listalabeli(i).BackColor = Color.LightBlue
                    ' Renaming to "srodek" removes the cell from scoring in _Label_Popraw, and
                    ' disabling it stops further clicks.
                    listalabeli(i).Name = "srodek"
                    listalabeli(i).Enabled = False
                Next
                koloratunkowe = 0
            End If
        Else
            Dim licz_ratunkowy As Integer = 0

            ' The loop always ends because listalabeli holds at least tmp_krk labels; tmp_li
            ' rejects repeated picks.
            While licz_ratunkowy < tmp_krk
                Dim tmp As Integer = RandomNum.Next(0, listalabeli.Count)
                If Not tmp_li.Contains(listalabeli(tmp)) Then
                    tmp_li.Add(listalabeli(tmp))
                    licz_ratunkowy += 1
                End If
            End While

            For i As Integer = 0 To tmp_li.Count - 1 'wypełniania tych co ejst
                tmp_li(i).BackColor = Color.LightBlue
                tmp_li(i).Name = "srodek"
                tmp_li(i).Enabled = False
            Next
            koloratunkowe = 0
        End If

    End Sub
    ''' <summary>
    ''' Disposes a control tree children-first. Each Label and TextBox got its own font here, so the
    ''' font is read before the control is disposed and released afterwards.
    ''' </summary>
    Private Sub ZwolnijKontrolke(ByVal c As Control)
        Dim f As Font = If(TypeOf c Is Label OrElse TypeOf c Is TextBox, c.Font, Nothing)
        ' A copy is iterated because disposing a child removes it from its parent's collection.
        For Each dziecko As Control In c.Controls.OfType(Of Control)().ToList()
            ZwolnijKontrolke(dziecko)
        Next
        c.Dispose()
        If f IsNot Nothing Then f.Dispose()
    End Sub
    ''' <summary>
    ''' Checks open forms in a fixed order and sends the points only to the first match; if none is
    ''' open, nothing happens. For techniki_pamieciowe_kwadrat, Button3 is also disabled.
    ''' </summary>
    Private Sub checker(ByVal punkty As Integer)
        If (From c In Application.OpenForms.OfType(Of techniki_pamieciowe_kwadrat)()).Any Then
            techniki_pamieciowe_kwadrat.PrzydzielPunkty(punkty)
            techniki_pamieciowe_kwadrat.Button3.Enabled = False
        ElseIf (From c In Application.OpenForms.OfType(Of dzien1)()).Any Then
            dzien1.dzien1_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien2)()).Any Then

            dzien2.dzien2_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien3)()).Any Then
            dzien3.dzien3_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien4)()).Any Then
            dzien4.dzien4_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien5)()).Any Then
            dzien5.dzien5_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien6)()).Any Then
            dzien6.dzien6_zadanie6.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien7)()).Any Then
            dzien7.dzien7_zadanie6.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien8)()).Any Then
            dzien8.dzien8_zadanie6.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien9)()).Any Then
            dzien9.dzien9_zadanie6.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien10)()).Any Then
            dzien10.dzien10_zadanie6.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien11)()).Any Then
            dzien11.dzien11_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien12)()).Any Then
            dzien12.dzien12_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien13)()).Any Then
            dzien13.dzien13_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien14)()).Any Then
            dzien14.dzien14_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien15)()).Any Then
            dzien15.dzien15_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien16)()).Any Then
            dzien16.dzien16_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien17)()).Any Then
            dzien17.dzien17_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien18)()).Any Then
            dzien18.dzien18_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien19)()).Any Then
            dzien19.dzien19_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien20)()).Any Then
            dzien20.dzien20_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien21)()).Any Then
            dzien21.dzien21_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien22)()).Any Then
            dzien22.dzien22_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien23)()).Any Then
            dzien23.dzien23_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien24)()).Any Then
            dzien24.dzien24_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien25)()).Any Then
            dzien25.dzien25_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien26)()).Any Then
            dzien26.dzien26_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien27)()).Any Then
            dzien27.dzien27_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien28)()).Any Then
            dzien28.dzien28_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien29)()).Any Then
            dzien29.dzien29_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of dzien30)()).Any Then
            dzien30.dzien30_zadanie5.check(punkty)
        ElseIf (From c In Application.OpenForms.OfType(Of losowe_treningi)()).Any Then
            ' The last case covers the random training form, which is reached only when no day
            ' form is open.
            losowe_treningi.TechnikiPamieciowe_kwadratyPamieciowe.check(punkty)
        End If
    End Sub
    
End Class
