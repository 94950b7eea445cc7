' Runs a picture-and-name memorisation exercise built from WinForms panels. zaczynamyLosowanie
' draws distinct pictures with their names and lays them out in fixed-size row panels in one to
' four columns, then WypelnijPcb adds the pictures. Ukryj replaces each row's contents with a
' numbered text box and puts a verify button into a separate panel, and the button's click runs
' Zweryfikuj. Zweryfikuj matches the typed names against the drawn names in any order, with each
' name usable once and Polish diacritics optional, then updates punkty, szanse and the points
' label and notifies the host form that is open. The row panel list, the drawn names and pictures
' and the scale factor are shared state, so the calls must come in the order zaczynamyLosowanie,
' Ukryj, Zweryfikuj.
Option Explicit On
Imports System.Drawing
Imports System.Windows.Forms

Public Class zapamietywanie_przedmiotow_Class

    ''' <summary>
    ''' Names of the drawn items, index-aligned with listaObrazkow, so row j shows entry j of both
    ''' lists.
    ''' </summary>
    Dim listaNazwObrazkow As List(Of String) = New List(Of String)
    Dim listaObrazkow As List(Of Bitmap) = New List(Of Bitmap)
    ''' <summary>
    ''' Holds three index-aligned lists used below: pictures, their names, and a flag that is True
    ''' while the item may still be drawn.
    ''' </summary>
    Dim zasoby As Zasoby = New Zasoby
    Dim RandomNum As New Random
    Dim labelPunktow As Label
    Dim publicznyPanel As Panel
    Dim iloscWierszy As Integer
    ''' <summary>
    ''' Number of columns used by the current layout, from 1 to 4.
    ''' </summary>
    Public dwawiersze As Integer
    ''' <summary>
    ''' Rows per column, derived from the container height; Ukryj also uses it to find where each
    ''' column starts inside listapaneli.
    ''' </summary>
    Public maksymalnaliczbawierszy As Integer
    ''' <summary>
    ''' Row panels in column order: indices 0 to max-1 form the first column, the next max indices
    ''' the second, and so on. The list also holds rows beyond the drawn count.
    ''' </summary>
    Public listapaneli As New List(Of Panel)
    ''' <summary>
    ''' Count passed into zaczynamyLosowanie; WypelnijPcb iterates over 3 plus this value.
    ''' </summary>
    Public _iloscLosowanychObrazkow As Integer
    Dim kolortla As Color = Color.FromArgb(85, 164, 235)
    ''' <summary>
    ''' Scale factor for every size and position; it is kept here so WypelnijPcb can use it later.
    ''' </summary>
    Dim proc_ As Double = 1
    ''' <summary>
    ''' Remaining attempts. This class only decrements it, on a failed verification, and ends the
    ''' round when it reaches 0.
    ''' </summary>
    Public szanse As Integer
    ''' <summary>
    ''' Running score, kept across rounds and shown in labelPunktow.
    ''' </summary>
    Public punkty As Integer = 0

    ''' <summary>
    ''' Rebuilds a round from nothing. The container stays hidden while every row is built and is
    ''' shown again at the end.
    ''' </summary>
    Public Sub zaczynamyLosowanie(ByRef _panel As Panel, ByVal iloscLosowanychObrazkow As Integer, ByRef _labelPunktow As Label, ByVal proc As Double)

        _panel.Visible = False
        proc_ = proc
        publicznyPanel = _panel
        ' Old row panels are disposed before the list is cleared, so their window handles are
        ' released and not only dropped.
        For Each lp As Panel In listapaneli
            lp.Dispose()
        Next
        listapaneli.Clear()
        labelPunktow = _labelPunktow
        ' Children are disposed back to front because disposing a control removes it from its
        ' parent's collection, which shifts the later indices.
        For k As Integer = _panel.Controls.Count - 1 To 0 Step -1
            _panel.Controls(k).Dispose()
        Next
        _panel.Controls.Clear()
        listaNazwObrazkow.Clear()
        listaObrazkow.Clear()
        _iloscLosowanychObrazkow = iloscLosowanychObrazkow
        ' These lists are emptied so that the regeneration below starts from empty lists.
        zasoby.listaObrazkowDoZapamietania.Clear()
        zasoby.listaObrazkowDoZapamietania_nazwyObrazkow.Clear()
        zasoby.listaObrazkowDoZapamietania_trueFalse.Clear()

        ' Example: height 400 and proc 1 give Floor(400 / 66) = 6 rows per column.
        maksymalnaliczbawierszy = Math.Floor(_panel.Height / (66 * proc))

        ' Caps the item count at four full columns. With 6 rows, 3 + n may not exceed 24, so n
        ' becomes at most 21. The number of rows shown is always n + 3.
        If iloscLosowanychObrazkow + 3 > maksymalnaliczbawierszy * 4 Then iloscLosowanychObrazkow = maksymalnaliczbawierszy * 4 - 3
        iloscWierszy = 3 + iloscLosowanychObrazkow + 1

        Dim wylosowanyObrazek As Integer

        ' Picks the smallest number of columns of max rows that holds 3 + n items. Example: max 6
        ' and n 5 give 8 items, so 2 columns and 12 panels are built, and the last 4 stay empty.
        If 3 + iloscLosowanychObrazkow <= maksymalnaliczbawierszy Then
            dwawiersze = 1

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                ' A single column is centred horizontally.
                p.Location = New Point(((_panel.Width - 250 * proc) / 2), 66 * proc * i)
                listapaneli.Add(p)
                p.BackColor = kolortla
            Next
        ElseIf 3 + iloscLosowanychObrazkow > maksymalnaliczbawierszy And 3 + iloscLosowanychObrazkow <= 2 * maksymalnaliczbawierszy Then
            dwawiersze = 2

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                ' The two columns meet at the centre, and the second starts 2 px left of the
                ' middle so that they overlap slightly. Example: width 1000 and proc 1 give x =
                ' 250 and x = 498.
                p.Location = New Point((_panel.Width / 2) - 250 * proc, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                p.Location = New Point((_panel.Width / 2) - 2, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

        ElseIf 3 + iloscLosowanychObrazkow > 2 * maksymalnaliczbawierszy And 3 + iloscLosowanychObrazkow <= 3 * maksymalnaliczbawierszy Then
            dwawiersze = 3

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                ' The first column sits one width to the left of a centred column. The second is
                ' that centred column shifted 4 px left, and the third starts at the centred
                ' column's right edge minus 7 px.
                p.Location = New Point((_panel.Width - 250 * proc) / 2 - 250 * proc, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                p.Location = New Point((_panel.Width - 250 * proc) / 2 - 4, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                p.Location = New Point(_panel.Width / 2 + 250 * proc / 2 - 7, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next
        Else
            dwawiersze = 4

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                ' Four columns start two widths left of centre, and the small pixel offsets on the
                ' later columns close the gaps between them.
                p.Location = New Point(_panel.Width / 2 - 2 * (250 * proc), 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                p.Location = New Point(_panel.Width / 2 - 250 * proc - 3, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                p.Location = New Point(_panel.Width / 2, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

            For i As Integer = 0 To maksymalnaliczbawierszy - 1
                Dim p As Panel = New Panel
                p.Height = 66 * proc
                p.Width = 250 * proc
                p.Location = New Point(_panel.Width / 2 + 250 * proc - 4, 66 * proc * i)
                p.BackColor = kolortla
                listapaneli.Add(p)
            Next

        End If

        ' Runs after the zasoby lists are cleared. The draw loop below reads the availability
        ' flags this call provides.
        zasoby.GenerujListeObrazkow_listaObrazkowDoZapamietania()

        Dim counter1 As Integer = 0

        ' Draws random indices until 3 + n items are collected. An index whose flag is already
        ' False is simply drawn again, and each taken item has its flag set to False, so no item
        ' repeats. The loop ends only after enough True flags have been hit.
        Do While counter1 <= 2 + iloscLosowanychObrazkow
            wylosowanyObrazek = RandomNum.Next(0, zasoby.listaObrazkowDoZapamietania.Count)
            If zasoby.listaObrazkowDoZapamietania_trueFalse(wylosowanyObrazek) = True Then
                listaObrazkow.Add(zasoby.listaObrazkowDoZapamietania.Item(wylosowanyObrazek))
                listaNazwObrazkow.Add(zasoby.listaObrazkowDoZapamietania_nazwyObrazkow(wylosowanyObrazek).ToString)
                counter1 = counter1 + 1
                zasoby.listaObrazkowDoZapamietania_trueFalse(wylosowanyObrazek) = False
            End If
        Loop

        Dim counter2 As Integer = 0

        ' Only the first 3 + n panels get content and are added to the container. The remaining
        ' panels stay in listapaneli but are never shown.
        For j As Integer = 0 To 2 + iloscLosowanychObrazkow
            Dim l, l2 As Label
            l = New Label
            l2 = New Label
            Dim panel As Panel

            With l
                ' Each row is laid out left to right: the number, then the picture area from x =
                ' 30 (added in WypelnijPcb), then the name from x = 135.
                .Location = New Point(5 * proc, 20 * proc)
                .Size = New Size(25 * proc, 55 * proc)
                .Text = (j + 1).ToString + "."
            End With

            With l2
                .Location = New Point(135 * proc, 20 * proc)
                .Text = listaNazwObrazkow(j).ToString
                .TextAlign = ContentAlignment.MiddleLeft
                .Font = New Font("Aerial", CInt(12 * proc), FontStyle.Bold)
                .ForeColor = Color.White
                .AutoSize = True
            End With

            panel = New Panel
            listapaneli(j).Controls.Add(l)
            listapaneli(j).Controls.Add(l2)
            _panel.Controls.Add(listapaneli(j))
        Next

        ' Pictures are added after the labels and read the listaObrazkow list filled above.
        WypelnijPcb()

        _panel.Visible = True
    End Sub

    ''' <summary>
    ''' Adds one stretched picture per drawn row. It relies on proc_, _iloscLosowanychObrazkow and
    ''' listaObrazkow as set by zaczynamyLosowanie, so it can only run after that method.
    ''' </summary>
    Public Sub WypelnijPcb()
        Dim counter2 As Integer = 0

        For j As Integer = 0 To 2 + _iloscLosowanychObrazkow
            Dim pcb As PictureBox

            pcb = New PictureBox
            With pcb
                .Location = New Point(30 * proc_, 2)
                .Size = New Size(105 * proc_, 60 * proc_)
                .Image = listaObrazkow(j)
                .SizeMode = PictureBoxSizeMode.StretchImage
                .BorderStyle = BorderStyle.FixedSingle
            End With
            listapaneli(j).Controls.Add(pcb)

        Next
    End Sub

    ''' <summary>
    ''' Switches the round from memorising to recalling: pictures and names are removed and each row
    ''' gets an answer box.
    ''' </summary>
    Public Sub Ukryj(ByRef _panel As Panel, ByRef panelButton As Panel)
        For b As Integer = panelButton.Controls.Count - 1 To 0 Step -1
            panelButton.Controls(b).Dispose()
        Next
        panelButton.Controls.Clear()
        Dim p As Integer

        Dim counter As Integer = 0

        ' Visits every panel in listapaneli, including the unused ones. Only the panels added to
        ' the container earlier are visible.
        For i As Integer = 0 To listapaneli.Count - 1
            For c As Integer = listapaneli(i).Controls.Count - 1 To 0 Step -1
                listapaneli(i).Controls(c).Dispose()
            Next
            listapaneli(i).Controls.Clear()
            listapaneli(i).Height = 30
            ' Rows shrink to 30 px, and y comes from the row's position within its column, where
            ' counter is the number of columns already passed. Example: max 6 and i = 7 give
            ' counter 1 and y = 30 × (7 - 6) = 30.
            listapaneli(i).Location = New Point(listapaneli(i).Location.X, 30 * (i - counter * maksymalnaliczbawierszy))
            Dim textbox As TextBox = New TextBox
            Dim l As Label = New Label
            With l
                .Location = New Point(5, 2)
                .Size = New Size(30, 55)
                .Font = New Font("Aerial", 10)
                .Text = (i + 1).ToString + "."
            End With

            listapaneli(i).Controls.Add(l)

            With textbox
                .Location = New Point(35, 2)
                .Width = listapaneli(i).Width - 35 - 2
                .Font = New Font("Aerial", 12, FontStyle.Bold)
                ' The name tex plus the row index identifies each row's answer box.
                .Name = "tex" + i.ToString
            End With

            listapaneli(i).Controls.Add(textbox)

            ' counter steps up after the last row of each of the first three columns, so the next
            ' row starts again at the top.
            If i = maksymalnaliczbawierszy - 1 Then counter = counter + 1
            If i = 2 * maksymalnaliczbawierszy - 1 Then counter = counter + 1
            If i = 3 * maksymalnaliczbawierszy - 1 Then counter = counter + 1
            p = i
        Next

        Dim panelPusty As Panel = New Panel


        Dim button As Button = New Button

        ' panelPusty is added with its default size and no content.
        _panel.Controls.Add(panelPusty)

        With button
            .Text = "Zweryfikuj"
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(240, 240, 240)
            ' A fresh button gets the handler each time; any earlier button was disposed at the
            ' top of this method.
            AddHandler button.Click, AddressOf Zweryfikuj
        End With

        panelButton.Controls.Add(button)

    End Sub

    ''' <summary>
    ''' Scores the typed answers, adjusts punkty and szanse, and tells the open host form whether to
    ''' level up, retry or end.
    ''' </summary>
    Public Sub Zweryfikuj(sender As Object, e As EventArgs)
        Dim counterLiczbaPoprawnychDopowiedzi As Integer = 0
        Dim counterLiczbaPoprawnychDopowiedzi_doPunktow As Integer = 0
        Dim uzyteNazwy As New List(Of Integer)

        For i As Integer = 0 To listapaneli.Count - 1
            For Each ctrl In listapaneli(i).Controls
                If TypeOf (ctrl) Is TextBox Then
                    ' A blank box turns red and is skipped without claiming a name.
                    If LTrim(RTrim(ctrl.text)) = "" Then
                        ctrl.backcolor = Color.Tomato
                        Continue For
                    Else
                        Dim d As Integer
                        ' Tries every drawn name in order, so any box may hold any name regardless
                        ' of its row.
                        For d = 0 To listaNazwObrazkow.Count - 1
                            Dim polskiZnak = ""
                            ' Names already claimed by earlier boxes are skipped. This Continue
                            ' For moves on to the next d, so the box stays red only if no
                            ' unclaimed name matches.
                            If uzyteNazwy.Contains(d) Then
                                ctrl.backcolor = Color.Tomato
                                Continue For
                            End If

                            ' Exact comparison, ignoring case, against the text trimmed at both
                            ' ends.
                            If listaNazwObrazkow(d).ToUpper = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                ctrl.backcolor = Color.LightGreen
                                Exit For
                            Else
                                ' The fallback strips diacritics cumulatively in the fixed order
                                ' Ó, Ą, Ł, Ę, Ś, Ż, Ź, Ć, Ń and compares after each step. For ŁÓDŹ
                                ' the forms are ŁODŹ, LODŹ, LODZ, so both LODZ and ŁODŹ match, but
                                ' LÓDZ does not.
                                polskiZnak = listaNazwObrazkow(d).ToUpper
                                If polskiZnak.Contains("Ó") Then
                                    polskiZnak = Replace(polskiZnak, "Ó", "O")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ą") Then
                                    polskiZnak = Replace(polskiZnak, "Ą", "A")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ł") Then
                                    polskiZnak = Replace(polskiZnak, "Ł", "L")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ę") Then
                                    polskiZnak = Replace(polskiZnak, "Ę", "E")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ś") Then
                                    polskiZnak = Replace(polskiZnak, "Ś", "S")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ż") Then
                                    polskiZnak = Replace(polskiZnak, "Ż", "Z")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ź") Then
                                    polskiZnak = Replace(polskiZnak, "Ź", "Z")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ć") Then
                                    polskiZnak = Replace(polskiZnak, "Ć", "C")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                If polskiZnak.Contains("Ń") Then
                                    polskiZnak = Replace(polskiZnak, "Ń", "N")
                                    If polskiZnak = LTrim(RTrim(ctrl.text)).ToString.ToUpper Then
                                        counterLiczbaPoprawnychDopowiedzi_doPunktow += 1
                                        ctrl.backcolor = Color.LightGreen
                                        Exit For
                                    End If
                                End If

                                ' Red applies only to this comparison; a later name in the loop
                                ' can still turn the box green.
                                ctrl.backcolor = Color.Tomato

                            End If
                        Next
                        ' d equals Count when the loop ran to the end without Exit For, so only
                        ' the index of a matched name is recorded as claimed.
                        If d < listaNazwObrazkow.Count Then uzyteNazwy.Add(d)
                    End If
                End If
            Next
        Next

        ' The pass mark is Floor(0.9 × count). With 8 names, 7 correct answers are needed, and 7
        ' correct answers add Floor(7 / 2) = 3 points.
        If counterLiczbaPoprawnychDopowiedzi_doPunktow >= Math.Floor(0.9 * listaNazwObrazkow.Count) Then
            punkty += Math.Floor(counterLiczbaPoprawnychDopowiedzi_doPunktow / 2)

            ' Only the first open form type in this check order is notified.
            If Application.OpenForms.OfType(Of dzien8).Any Then
                dzien8.dzien8_zadanie1.poziomUp = True
                dzien8.dzien8_zadanie1.refresher()
            ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                dzien19.dzien19_zadanie1.poziomUp = True
                dzien19.dzien19_zadanie1.refresher()
            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.poziomUp = True
                losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.refresher()
            ElseIf Application.OpenForms.OfType(Of zapamietywanie_przedmiotow).Any Then
                zapamietywanie_przedmiotow.poziomUp = True
                zapamietywanie_przedmiotow.refresher()
            End If
        Else
            ' A failed round costs one attempt and a penalty of half the missed names, rounded
            ' down.
            szanse -= 1

            ' The penalty is applied only if the result stays above 1. With 5 points and 4 of 8
            ' names missed, the penalty is 2 and the score becomes 3; with 2 points the score
            ' stays 2.
            If punkty - Math.Floor((listaNazwObrazkow.Count - counterLiczbaPoprawnychDopowiedzi_doPunktow) / 2) > 1 Then
                punkty -= Math.Floor((listaNazwObrazkow.Count - counterLiczbaPoprawnychDopowiedzi_doPunktow) / 2)
            End If

            ' On the last attempt the final score goes to the end handler instead of a refresh.
            If szanse = 0 Then
                If Application.OpenForms.OfType(Of dzien8).Any Then
                    dzien8.dzien8_zadanie1.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    dzien19.dzien19_zadanie1.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.createEndPanel(punkty)
                ElseIf Application.OpenForms.OfType(Of zapamietywanie_przedmiotow).Any Then
                    zapamietywanie_przedmiotow.PrzydzielPunkty(punkty)
                End If

            Else
                ' Otherwise the round is repeated without a level-up.
                If Application.OpenForms.OfType(Of dzien8).Any Then
                    dzien8.dzien8_zadanie1.poziomUp = False
                    dzien8.dzien8_zadanie1.refresher()
                ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
                    dzien19.dzien19_zadanie1.poziomUp = False
                    dzien19.dzien19_zadanie1.refresher()
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.poziomUp = False
                    losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.refresher()
                ElseIf Application.OpenForms.OfType(Of zapamietywanie_przedmiotow).Any Then
                    zapamietywanie_przedmiotow.poziomUp = False
                    zapamietywanie_przedmiotow.refresher()
                End If
            End If
        End If

        ' The label is updated after both the pass and the fail branch.
        labelPunktow.Text = punkty.ToString

    End Sub

End Class
