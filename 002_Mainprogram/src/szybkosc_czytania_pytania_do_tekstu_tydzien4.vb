''' <summary>
''' Runs a twenty-question comprehension quiz in which each question is a group box of two or three
''' radio options plus a submit button. On load the form centres Panel1 and Losowanko rearranges the
''' options of every group box in Panel2, shuffling three-option groups and preselecting one option
''' in them. Each submit handler locks its group, colours the chosen option green or tomato, adds 5
''' to rezultat for the correct one, counts the answer in iloscPytan and calls Ostatni. Ostatni
''' updates the remaining-question label and, on the twentieth answer, embeds the
''' szybkosc_czytania_tydz4_pozzro form centred over this one. PictureBox3 lets the user abandon the
''' exercise after confirmation.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien4

    ''' <summary>
    ''' Number of questions answered so far; it rises by exactly one per counted answer, so Ostatni
    ''' sees it reach 20 exactly once.
    ''' </summary>
    Dim iloscPytan As Integer = 0
    ''' <summary>
    ''' Score in points, 5 per correct answer, so twenty handlers give a range of 0 to 100.
    ''' </summary>
    Public rezultat As Integer = 0
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    ''' <summary>
    ''' One shared generator for all shuffles in Losowanko, so every group draws from a single
    ''' random sequence.
    ''' </summary>
    Dim rand As New Random 'losowanko pozycji

    ''' <summary>
    ''' Question 1: RadioButton3 is the only scoring option. The group box is disabled before the
    ''' check, so if nothing is checked the group is still locked but neither counter changes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GroupBox1.Enabled = False
        If RadioButton1.Checked = True Then
            RadioButton1.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton2.Checked = True Then
            RadioButton2.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton3.Checked = True Then
            RadioButton3.BackColor = Color.LightGreen
            iloscPytan += 1
            rezultat += 5
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 2 has two options; RadioButton6 scores. Two-option groups get no preselection in
    ''' Losowanko, so submitting with neither checked locks the group without counting it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GroupBox2.Enabled = False
        If RadioButton6.Checked = True Then
            RadioButton6.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton5.Checked = True Then
            RadioButton5.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 4: RadioButton11 scores, RadioButton12 and RadioButton10 are marked wrong.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GroupBox4.Enabled = False
        If RadioButton11.Checked = True Then
            RadioButton11.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton12.Checked = True Then
            RadioButton12.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton10.Checked = True Then
            RadioButton10.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 3: RadioButton9 is the correct option.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GroupBox3.Enabled = False
        If RadioButton9.Checked = True Then
            RadioButton9.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton8.Checked = True Then
            RadioButton8.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton7.Checked = True Then
            RadioButton7.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 6, two options: RadioButton17 scores, RadioButton18 does not.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        GroupBox6.Enabled = False
        If RadioButton18.Checked = True Then
            RadioButton18.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton17.Checked = True Then
            RadioButton17.BackColor = Color.LightGreen
            iloscPytan += 1
            rezultat += 5
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 5: only RadioButton15 adds points.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GroupBox5.Enabled = False
        If RadioButton15.Checked = True Then
            RadioButton15.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton14.Checked = True Then
            RadioButton14.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton13.Checked = True Then
            RadioButton13.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 8: RadioButton24 is correct.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        GroupBox8.Enabled = False
        If RadioButton24.Checked = True Then
            RadioButton24.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton23.Checked = True Then
            RadioButton23.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton22.Checked = True Then
            RadioButton22.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 9: RadioButton25 is correct.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        GroupBox9.Enabled = False
        If RadioButton25.Checked = True Then
            RadioButton25.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton26.Checked = True Then
            RadioButton26.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton27.Checked = True Then
            RadioButton27.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 12: RadioButton35 is correct. Whichever option was preselected by Losowanko counts
    ''' as an answer if the user submits without changing it.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        GroupBox12.Enabled = False
        If RadioButton35.Checked = True Then
            RadioButton35.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton34.Checked = True Then
            RadioButton34.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton36.Checked = True Then
            RadioButton36.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 10, two options: RadioButton30 scores, RadioButton29 does not.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        GroupBox10.Enabled = False
        If RadioButton30.Checked = True Then
            RadioButton30.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton29.Checked = True Then
            RadioButton29.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 7: RadioButton19 is correct.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        GroupBox7.Enabled = False
        If RadioButton19.Checked = True Then
            RadioButton19.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton21.Checked = True Then
            RadioButton21.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton20.Checked = True Then
            RadioButton20.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 11: RadioButton31 is correct, and RadioButton16 belongs to this group despite its
    ''' number.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        GroupBox11.Enabled = False
        If RadioButton31.Checked = True Then
            RadioButton31.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton33.Checked = True Then
            RadioButton33.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton16.Checked = True Then
            RadioButton16.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 14, two options: RadioButton40 scores.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        GroupBox14.Enabled = False
        If RadioButton40.Checked = True Then
            RadioButton40.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton42.Checked = True Then
            RadioButton42.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 13, two options: RadioButton39 scores.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        GroupBox13.Enabled = False
        If RadioButton39.Checked = True Then
            RadioButton39.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton38.Checked = True Then
            RadioButton38.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 16, two options: RadioButton47 scores.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        GroupBox16.Enabled = False
        If RadioButton47.Checked = True Then
            RadioButton47.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton48.Checked = True Then
            RadioButton48.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 15: RadioButton44 is correct, and RadioButton4 belongs to this group despite its
    ''' number.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        GroupBox15.Enabled = False
        If RadioButton44.Checked = True Then
            RadioButton44.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton45.Checked = True Then
            RadioButton45.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton4.Checked = True Then
            RadioButton4.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 18: RadioButton53 is correct.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        GroupBox18.Enabled = False
        If RadioButton53.Checked = True Then
            RadioButton53.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton54.Checked = True Then
            RadioButton54.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton52.Checked = True Then
            RadioButton52.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 17: RadioButton51 is correct.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        GroupBox17.Enabled = False
        If RadioButton51.Checked = True Then
            RadioButton51.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton50.Checked = True Then
            RadioButton50.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton49.Checked = True Then
            RadioButton49.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 20, two options: RadioButton60 scores.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        GroupBox20.Enabled = False
        If RadioButton60.Checked = True Then
            RadioButton60.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton58.Checked = True Then
            RadioButton58.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Question 19, two options: RadioButton55 scores.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        GroupBox19.Enabled = False
        If RadioButton55.Checked = True Then
            RadioButton55.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton57.Checked = True Then
            RadioButton57.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Called after every counted answer; it shows how many questions remain and ends the quiz on
    ''' the twentieth.
    ''' </summary>
    Private Sub Ostatni()
        ' Remaining count, e.g. after 7 answers the label shows 13.
        Label23.Text = (20 - iloscPytan).ToString()
        If iloscPytan = 20 Then
            ' A form must stop being top-level before it can be added to another control's
            ' Controls collection; without this Controls.Add throws.
            szybkosc_czytania_tydz4_pozzro.TopLevel = False
            Me.Controls.Add(szybkosc_czytania_tydz4_pozzro)
            ' Centres the embedded form; "/" gives a Double that is converted to Integer, e.g. a
            ' 800-wide form and 300-wide child give x = 250.
            szybkosc_czytania_tydz4_pozzro.Location = New Point((Me.Width - szybkosc_czytania_tydz4_pozzro.Width) / 2, (Me.Height - szybkosc_czytania_tydz4_pozzro.Height) / 2)
            szybkosc_czytania_tydz4_pozzro.Show()
            ' Brings the embedded form above the question panels so it is not hidden behind them.
            szybkosc_czytania_tydz4_pozzro.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally while keeping its vertical position, then lays out the answer
    ''' options before the user sees them.
    ''' </summary>
    Private Sub szybkosc_czytania_pytania_do_tekstu_tydzien1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel1.Location.Y)
        Losowanko()
    End Sub

    ''' <summary>
    ''' Exit button; the exercise is abandoned only if the user answers Yes to the warning.
    ''' </summary>
    Private Sub PictureBox3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim wyjscieRes As DialogResult
        wyjscieRes = MessageBox.Show("Jeśli wyjdziesz ćwiczenie nie zostanie zaliczone.", "Uwaga !", MessageBoxButtons.YesNo)
        If wyjscieRes = Windows.Forms.DialogResult.Yes Then
            ' Closes the related Szybkosc_czytania_tydzien4 form as well as this one, then calls
            ' odblokuj on Forma_podstawowa.
            Szybkosc_czytania_tydzien4.Close()
            Me.Close()
            Forma_podstawowa.odblokuj()
        End If
    End Sub

    ''' <summary>
    ''' Arranges every group box in Panel2: its label is given a fixed frame, and its radio buttons
    ''' are placed on up to three fixed rows.
    ''' </summary>
    Private Sub Losowanko()
        'tworzenie listy punktow startowych dla wierszy
        Dim punktyStartowe As New List(Of Point)
        ' Row positions for the options, 25 pixels apart vertically at the same left edge.
        Dim punkt0 As New Point(22, 88)
        Dim punkt1 As New Point(22, 113)
        Dim punkt2 As New Point(22, 138)

        punktyStartowe.Add(punkt0)
        punktyStartowe.Add(punkt1)
        punktyStartowe.Add(punkt2)

        For Each cntrl In Panel2.Controls
            ' Only direct GroupBox children of Panel2 are processed; other controls are left where
            ' the designer put them.
            If cntrl.GetType Is GetType(GroupBox) Then
                Dim groupBoxControls As New List(Of RadioButton)
                ' Parallel to groupBoxControls: marks which option has already been given a row
                ' during a shuffle.
                Dim czyJestCheckedLosowanie As New List(Of Boolean)

                For Each elem In cntrl.controls
                    If elem.GetType Is GetType(RadioButton) Then
                        groupBoxControls.Add(elem)
                        czyJestCheckedLosowanie.Add(False)
                    ElseIf elem.GetType Is GetType(Label) Then
                        'jesli element jest typu Label nadaj mu lokacje startowa w lewym górnym rogu i  ustaw jako non-autosize
                        elem.location = New Point(15, 21)
                        ' AutoSize is turned off first so the explicit size below is kept.
                        elem.autosize = False
                        elem.size = New Size(349, 64)
                    End If

                    'jesli jest wiecej niz 2 elementy losowych przyciskow wywoluj losowanie
                    If groupBoxControls.Count > 2 Then

                        ' The layout step runs inside the element loop, so once three options are
                        ' seen it repeats after every later element too; the last pass decides the
                        ' final order.
                        Dim i As Integer = 0

                        While i < 3
                            ' Draws an option index 0 to 2 and retries until an unplaced one comes
                            ' up, e.g. draws 2, 2, 0, 1 put option 2 on row y=88, option 0 on
                            ' y=113 and option 1 on y=138. Only the first three options are
                            ' shuffled.
                            Dim r As Integer = rand.Next(0, 3)
                            If czyJestCheckedLosowanie.Item(r) = False Then
                                czyJestCheckedLosowanie.Item(r) = True
                                groupBoxControls.Item(r).Location = (punktyStartowe.Item(i))
                                i += 1
                            End If
                        End While

                        'ustaw pierwszy element na checked
                        groupBoxControls.Item(0).Checked = True
                        ' With option 0 preselected, every three-option group always has a checked
                        ' answer, so its submit handler always counts it.
                        groupBoxControls.Item(1).Checked = False
                        groupBoxControls.Item(2).Checked = False

                    ElseIf groupBoxControls.Count = 2 Then
                        'jesli sa dwa elementy w grupie ustaw odpowiednio
                        For i As Integer = 0 To groupBoxControls.Count - 1
                            ' Two-option groups keep their Controls order: the first option goes
                            ' to y=88 and the second to y=113, and nothing is preselected.
                            groupBoxControls.Item(i).Location = punktyStartowe.Item(i)
                        Next
                    End If
                Next
            End If
        Next

    End Sub


End Class
