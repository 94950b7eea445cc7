' Runs a timed recall exercise. A curtain panel laid over the caller's panel is shortened one cell
' at a time to flash the next row for half a second, and the user then types both words of that
' row from memory. TworzMigotka must be called first: it builds the curtain, the answer box, the
' button and the score labels, and resets the round. Clicking the button and pressing Enter in the
' box drive the same two-stage cycle kept in tester and polozenieWiersza. That cycle reveals a
' row, then grades the typed answer with sprawdzPisowanie and leaves that row uncovered. After the
' last row, checker adds a bonus and passes a pass/fail flag to whichever of three known forms is
' open.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Threading


Public Class rozszerzone_slowa_zaslonka_class


    ''' <summary>
    ''' The curtain is docked to the bottom of the caller's panel and starts as tall as it, so it
    ''' hides the rows. Lowering its height by wysokosckomurek uncovers one more row at the top.
    ''' </summary>
    Private migotek As New Panel
    ''' <summary>
    ''' Each entry is "left,right" built from the two source lists, and index n holds the answer for
    ''' revealed row n+1.
    ''' </summary>
    Private lista As New List(Of String)
    ''' <summary>
    ''' A single button whose caption switches between Start, Odsłoń and Następny; whether a press
    ''' reveals or grades depends on tester.
    ''' </summary>
    Dim M As New Button
    Dim wysokosckomurek As Integer = 0
    ''' <summary>
    ''' Derived from the panel height; the round ends when polozenieWiersza reaches iloscWierszy -
    ''' 1, so iloscWierszy - 1 rows are asked.
    ''' </summary>
    Dim iloscWierszy As Integer
    ''' <summary>
    ''' Running score; TworzMigotka never resets it, so it carries over between rounds and is shown
    ''' again in L on re-initialisation.
    ''' </summary>
    Public punkty As Integer

    Private _TableLayoutPanel As New TableLayoutPanel
    Private _TableLayoutPanel2 As New TableLayoutPanel
    ''' <summary>
    ''' Set after the first TworzMigotka so that later calls do not attach the Click, KeyDown and
    ''' KeyPress handlers again, which would make one press run several steps.
    ''' </summary>
    Private koncentrator As Boolean = False
    Private T As New TextBox
    Private L As New Label
    ''' <summary>
    ''' True means the next press reveals a row; False means the next press grades the typed answer.
    ''' </summary>
    Private tester As Boolean = True
    ''' <summary>
    ''' 1-based number of the row last revealed; it is 0 before the first reveal and -1 once the
    ''' round has finished.
    ''' </summary>
    Private polozenieWiersza As Integer = 0
    Private dlugoscPierwszejKolumny As Integer
    Private labelPunkty As Label
    ''' <summary>
    ''' Correct answers in the current round, compared with the pass mark when the round ends.
    ''' </summary>
    Private refresher_poszerzajacy As Integer

    ''' <summary>
    ''' _listaR must have at least as many items as _listaL, and _listaL at least iloscWierszy - 1
    ''' items, otherwise indexing throws here or while grading. The text of labelZpunktami must hold
    ''' a number, because each correct answer is added to it.
    ''' </summary>
    Public Sub TworzMigotka(ByRef _panel As Panel, wysKomurki As Integer, _listaL As List(Of String), _
                            _listaR As List(Of String), dlugosc As Integer, ByRef labelZpunktami As Label)

        _TableLayoutPanel.Controls.Clear()
        _TableLayoutPanel2.Controls.Clear()
        migotek.Controls.Clear()
        dlugoscPierwszejKolumny = dlugosc
        labelPunkty = labelZpunktami
        lista.Clear()
        M.Controls.Clear()
        wysokosckomurek = wysKomurki
        ' Example: a panel height of 330 and a cell of 30 give Floor(11) - 1 = 10, so 9 rows are
        ' asked; the Double from Math.Floor is converted implicitly to Integer.
        iloscWierszy = Math.Floor(_panel.Height / wysKomurki) - 1



        For i = 0 To _listaL.Count - 1
            lista.Add(_listaL(i).ToString & "," & _listaR(i).ToString)
        Next

        _TableLayoutPanel.ColumnCount = 1
        _TableLayoutPanel.RowCount = 3
        _TableLayoutPanel2.ColumnCount = 3
        _TableLayoutPanel2.RowCount = 1
        _TableLayoutPanel.Dock = DockStyle.Top
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        _TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        _TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        _TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        migotek.Height = _panel.Height
        migotek.Dock = DockStyle.Bottom
        _TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 60))
        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 60))

        _panel.Controls.Add(migotek)
        _TableLayoutPanel2.Dock = DockStyle.Fill
        ' Puts the curtain above the panel's other children so that it really covers them.
        migotek.BringToFront()


        Dim P As New Label With {.Text = "Punkty:", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.TopRight}

        ' The first call configures the controls and wires the handlers; later calls only reset
        ' captions, colours and the score display.
        If koncentrator = False Then

            With M
                .Text = "Start"
                .Visible = True
                .Dock = DockStyle.Top
            End With
            AddHandler M.Click, AddressOf Button_Click

            With T
                .Text = ""
                .Visible = True
                .TextAlign = HorizontalAlignment.Center
                .Font = New Font("Arial", 12, FontStyle.Bold)
                .Dock = DockStyle.Fill
            End With
            AddHandler T.KeyDown, AddressOf T_TextChanged
            AddHandler T.KeyPress, AddressOf usuwanieBeep_KeyPress

            With P
                .Text = "Punkty:"
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopRight
            End With

            With L
                .Text = "0"
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopLeft
            End With

        Else

            M.Text = "Start" : M.Enabled = True : M.Focus()
            T.Text = "" : T.BackColor = Color.White
            L.Text = punkty

        End If


        _TableLayoutPanel2.Controls.Add(M, 0, 0)
        _TableLayoutPanel.Controls.Add(T, 0, 0)
        _TableLayoutPanel2.Controls.Add(P, 1, 0)
        _TableLayoutPanel2.Controls.Add(L, 2, 0)
        _TableLayoutPanel.Controls.Add(_TableLayoutPanel2, 0, 1)
        migotek.Controls.Add(_TableLayoutPanel)

        ' Resets the round to its start; T stays disabled and grey until the first reveal, so
        ' nothing can be typed before Start is pressed.
        tester = True
        koncentrator = True
        polozenieWiersza = 0
        T.Enabled = False
        T.BackColor = Color.LightGray
        M.Focus()
        refresher_poszerzajacy = 0

    End Sub

    ''' <summary>
    ''' Marks Enter as handled in KeyPress so the single-line TextBox does not beep; the real Enter
    ''' handling happens in the KeyDown handler T_TextChanged.
    ''' </summary>
    Private Sub usuwanieBeep_KeyPress(sender As Object, e As KeyPressEventArgs)

        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Despite its name this is T's KeyDown handler. Enter does exactly what a click on M does in
    ''' the same state, so the whole round can be played from the keyboard, and both paths must be
    ''' kept in step.
    ''' </summary>
    Private Sub T_TextChanged(sender As Object, e As KeyEventArgs)


        Select Case e.KeyCode

            Case (Keys.Enter)
                If tester Then

                    If polozenieWiersza = 0 Then
                        M.Text = "Odsłoń" : M.Enabled = False
                        T.Enabled = True
                        T.Text = "" : T.BackColor = Color.White
                        ' Flashes row 1: the curtain shrinks by one cell, DoEvents lets it
                        ' repaint, Sleep(500) holds the UI thread, and a second DoEvents plus the
                        ' restore hide the row again. Without DoEvents the blocked thread would
                        ' never paint the uncovered row.
                        migotek.Height -= wysokosckomurek : Application.DoEvents() : Thread.Sleep(500) : Application.DoEvents() : migotek.Height += wysokosckomurek
                        polozenieWiersza += 1
                        M.Enabled = True : tester = False
                        T.Focus()


                    ElseIf polozenieWiersza = iloscWierszy - 1 Then

                        ' All rows have been answered, so input is locked and polozenieWiersza is
                        ' set to -1 to mark the round as finished.
                        tester = True
                        M.Enabled = False
                        T.Enabled = False
                        L.Text = ""
                        polozenieWiersza = -1

                        Dim get_ret As Boolean = False
                        ' Same pass mark as the button path: half the answered rows, rounded
                        ' down.
                        If refresher_poszerzajacy >= Math.Floor((iloscWierszy - 1) / 2) Then get_ret = True
                        checker(get_ret)

                    Else
                        ' After k graded rows the curtain is already k cells shorter, so shrinking
                        ' it by one more cell flashes row k+1 for half a second before it is
                        ' restored.
                        M.Text = "Odsłoń"
                        migotek.Height -= wysokosckomurek
                        M.Enabled = False : polozenieWiersza += 1
                        T.Text = "" : T.BackColor = Color.White : Application.DoEvents() : Thread.Sleep(500) : Application.DoEvents() : migotek.Height += wysokosckomurek
                        M.Enabled = True : tester = False
                        T.Focus()
                    End If

                Else

                    If polozenieWiersza = 0 Then

                        If sprawdzPisowanie(lista(0), T.Text) Then
                            ' Each correct answer is worth dlugoscPierwszejKolumny - 2 points, so
                            ' 5 gives 3. The label text is added to numerically through VB's
                            ' implicit string-to-number conversion.
                            punkty += 1 * (dlugoscPierwszejKolumny - 2)
                            L.Text = punkty
                            labelPunkty.Text += 1 * (dlugoscPierwszejKolumny - 2) : T.BackColor = Color.LightGreen : refresher_poszerzajacy += 1
                        Else
                            T.BackColor = Color.Tomato
                        End If

                        ' The curtain is not restored here, so the graded row stays visible and
                        ' the next reveal flashes the row below it.
                        migotek.Height -= wysokosckomurek : tester = True
                        M.Text = "Następny"

                    Else

                        ' polozenieWiersza is 1-based while lista is 0-based, so revealed row 1 is
                        ' graded against lista(0).
                        If sprawdzPisowanie(lista(polozenieWiersza - 1), T.Text) Then
                            punkty += 1 * (dlugoscPierwszejKolumny - 2)
                            L.Text = punkty
                            labelPunkty.Text += 1 * (dlugoscPierwszejKolumny - 2) : T.BackColor = Color.LightGreen : refresher_poszerzajacy += 1
                        Else
                            T.BackColor = Color.Tomato
                        End If

                        migotek.Height -= wysokosckomurek
                        M.Text = "Następny"
                        tester = True
                    End If

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Public handler for M, mirroring the Enter path in T_TextChanged step for step.
    ''' </summary>
    Public Sub Button_Click(sender As Object, e As EventArgs)
        If tester Then

            If polozenieWiersza = 0 Then

                M.Text = "Odsłoń"
                M.Enabled = False : T.Text = "" : T.Enabled = True
                T.BackColor = Color.White

                ' Same half-second flash as the keyboard path; DoEvents before and after the sleep
                ' makes the uncovered row paint and then be hidden again.
                migotek.Height -= wysokosckomurek : Application.DoEvents()
                Thread.Sleep(500) : Application.DoEvents()
                migotek.Height += wysokosckomurek
                polozenieWiersza += 1
                M.Enabled = True : tester = False
                T.Focus()

            ElseIf polozenieWiersza = iloscWierszy - 1 Then

                tester = True
                M.Enabled = False
                T.Enabled = False
                L.Text = ""
                polozenieWiersza = -1

                Dim get_ret As Boolean = False
                ' Example: with iloscWierszy 10, nine rows are asked and Floor(9/2) = 4, so four
                ' correct answers pass.
                If refresher_poszerzajacy >= Math.Floor((iloscWierszy - 1) / 2) Then get_ret = True

                checker(get_ret)

            Else

                M.Text = "Odsłoń"
                migotek.Height -= wysokosckomurek
                M.Enabled = False : polozenieWiersza += 1
                T.Text = "" : T.BackColor = Color.White
                Application.DoEvents()
                Thread.Sleep(500)
                Application.DoEvents()
                migotek.Height += wysokosckomurek
                M.Enabled = True : tester = False
                T.Focus()

            End If

        Else

            If polozenieWiersza = 0 Then

                ' Grading happens at position 0 only if the state was set up that way from outside
                ' the normal sequence, because a reveal raises polozenieWiersza before tester
                ' turns False.
                If sprawdzPisowanie(lista(0), T.Text) Then
                    punkty += 1 * (dlugoscPierwszejKolumny - 2) : L.Text = punkty
                    labelPunkty.Text += 1 * (dlugoscPierwszejKolumny - 2) : T.BackColor = Color.LightGreen : refresher_poszerzajacy += 1
                Else
                    T.BackColor = Color.Tomato
                End If

                migotek.Height -= wysokosckomurek
                tester = True
                M.Text = "Następny"

            Else

                ' Row n is graded against lista(n - 1), and a correct answer raises the score and
                ' the round's correct-answer count.
                If sprawdzPisowanie(lista(polozenieWiersza - 1), T.Text) Then
                    punkty += 1 * (dlugoscPierwszejKolumny - 2) : L.Text = punkty
                    labelPunkty.Text += 1 * (dlugoscPierwszejKolumny - 2) : T.BackColor = Color.LightGreen : refresher_poszerzajacy += 1
                Else
                    T.BackColor = Color.Tomato
                End If

                ' Keeps the graded row uncovered and switches back to the reveal stage.
                migotek.Height -= wysokosckomurek : M.Text = "Następny" : tester = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds the full dlugoscPierwszejKolumny to punkty on every finished round, pass or fail, then
    ''' sends the pass flag to the first matching open form. If none of the three forms is open,
    ''' only the bonus is applied.
    ''' </summary>
    Private Sub checker(szter As Boolean)
        punkty += dlugoscPierwszejKolumny

        ' The order of the checks decides which form is told if more than one is open.
        If Application.OpenForms.OfType(Of Main_program.roszerzone_slowa).Any Then
            roszerzone_slowa.refresf_pan(szter)
        ElseIf Application.OpenForms.OfType(Of dzien5).Any Then
            dzien5.dzien5_zadanie7.refresf_pan(szter)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.PracaZtekstem_rozszerzoneSlowa.refresf_pan(szter)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when both comma-separated halves of the expected entry are found among the
    ''' typed words. The order of the typed words does not matter, extra words are ignored, and an
    ''' empty answer is rejected.
    ''' </summary>
    Private Function sprawdzPisowanie(slowo1 As String, slowo2 As String) As Boolean

        If slowo2.Length = 0 Then Return False

        Dim drugie_slowo As String = slowo2 'wpisane przez uzytkownika
        ' Turns spaces and commas around words into single commas, so "kot , pies" becomes
        ' "kot,pies". "kot  pies" becomes "kot,,pies", and the empty piece it produces never
        ' matches.
        drugie_slowo = Replace(drugie_slowo, " , ", ",") : drugie_slowo = Replace(drugie_slowo, ", ", ",")
        drugie_slowo = Replace(drugie_slowo, " ,", ",") : drugie_slowo = Replace(drugie_slowo, " ", ",")
        drugie_slowo = Replace(drugie_slowo, "  ", ",") : drugie_slowo = Replace(drugie_slowo, "   ", ",")
        drugie_slowo = Replace(drugie_slowo, " ", "")

        Dim tablicaDrugiegoSlowo As String() = drugie_slowo.Split(",")

        Dim pierwsze_slowo As String = slowo1 'z listy, kolumny L
        Dim tablicaPierwszegoSlowo As String() = pierwsze_slowo.Split(",")

        Dim zliczacz As Integer = 0

        ' The inner loop stops at the first match, so each expected half counts at most once; if
        ' both halves are the same word, one typed word satisfies both.
        For t As Integer = 0 To tablicaPierwszegoSlowo.Length - 1 'zliczacz wylicza czy jest jakakolwiek zgodnosc

            For w = 0 To tablicaDrugiegoSlowo.Length - 1

                Dim test As String = ""

                ' Case-insensitive exact comparison is tried first.
                If tablicaPierwszegoSlowo(t).ToUpper = tablicaDrugiegoSlowo(w).ToUpper Then
                    zliczacz += 1
                    Exit For
                End If

                ' As a fallback, Polish letters in the expected half are replaced one kind at a
                ' time, and test keeps each replacement before the next comparison. "ŻÓŁW" passes
                ' through "ŻOŁW", "ŻOLW" and "ZOLW", so "zolw" matches, while "zółw" matches none
                ' of those forms.
                test = tablicaPierwszegoSlowo(t).ToUpper

                If test.Contains("Ó") Then
                    test = Replace(test, "Ó", "O")

                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If

                End If

                If test.Contains("Ą") Then
                    test = Replace(test, "Ą", "A")

                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If

                End If


                If test.Contains("Ł") Then
                    test = Replace(test, "Ł", "L")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


                If test.Contains("Ę") Then
                    test = Replace(test, "Ę", "E")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


                If test.Contains("Ś") Then
                    test = Replace(test, "Ś", "S")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


                If test.Contains("Ż") Then
                    test = Replace(test, "Ż", "Z")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


                If test.Contains("Ź") Then
                    test = Replace(test, "Ź", "Z")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


                If test.Contains("Ć") Then
                    test = Replace(test, "Ć", "C")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


                If test.Contains("Ń") Then
                    test = Replace(test, "Ń", "N")
                    If test = tablicaDrugiegoSlowo(w).ToUpper Then
                        zliczacz += 1
                        Exit For
                    End If
                End If


            Next


        Next

        ' Both halves must have been matched for the answer to count as correct.
        If zliczacz = 2 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
