''' <summary>
''' Runs a 20-question multiple-choice quiz in which each question is a GroupBox holding two or
''' three radio buttons and its own confirm button. On load, Losowanko lays out each question label
''' and shuffles the order of the answers in three-option groups. Each ButtonN_Click handler locks
''' its group, colours the picked answer LightGreen or Tomato, adds 5 to rezultat for the one answer
''' per group wired as scoring, and counts the answer in iloscPytan. Every counted answer ends in
''' Ostatni, which updates the remaining-questions label and, at 20, embeds and centres the
''' szybkosc_czytania_tydz2_pozzro form over this one. PictureBox3 offers an early exit after a
''' confirmation prompt.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien2
    ''' <summary>
    ''' Number of answered questions, shared by all twenty handlers; Ostatni compares it with 20, so
    ''' each handler must raise it exactly once per confirmed answer.
    ''' </summary>
    Dim iloscPytan As Integer = 0
    ''' <summary>
    ''' Score in points, raised by 5 for each scoring answer, so twenty scoring answers give 100; it
    ''' is Public so code outside the form can read it.
    ''' </summary>
    Public rezultat As Integer = 0
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    ''' <summary>
    ''' Single Random instance used by Losowanko to shuffle answer positions.
    ''' </summary>
    Dim rand As New Random
    ''' <summary>
    ''' Template for every handler below: the group is disabled first, so its button and radio
    ''' buttons can no longer be used and the same question cannot be counted twice.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GroupBox1.Enabled = False
        ' Only the first checked branch runs; in this group RadioButton2 is the scoring answer,
        ' while the other two are coloured Tomato and add no points.
        If (RadioButton1.Checked) Then
            RadioButton1.BackColor = Color.Tomato
            iloscPytan += 1
            ' Ostatni is called inside each branch rather than once at the end, so it runs only
            ' when an answer was actually counted.
            Ostatni()
        ElseIf (RadioButton2.Checked) Then
            RadioButton2.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton3.Checked) Then
            RadioButton3.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Two-option question: if neither RadioButton6 nor RadioButton5 is checked, the group is still
    ''' disabled but iloscPytan does not change and Ostatni is not called.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GroupBox2.Enabled = False
        If (RadioButton6.Checked) Then
            RadioButton6.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton5.Checked) Then
            RadioButton5.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' The radio buttons are tested in a different order from their numbers; the order does not
    ''' matter because within one GroupBox at most one of them can be checked.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GroupBox4.Enabled = False
        If (RadioButton12.Checked) Then
            RadioButton12.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton11.Checked) Then
            RadioButton11.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton10.Checked) Then
            RadioButton10.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        GroupBox3.Enabled = False
        If (RadioButton9.Checked) Then
            RadioButton9.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton8.Checked) Then
            RadioButton8.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton7.Checked) Then
            RadioButton7.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        GroupBox6.Enabled = False
        If (RadioButton18.Checked) Then
            RadioButton18.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton17.Checked) Then
            RadioButton17.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton16.Checked) Then
            RadioButton16.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        GroupBox5.Enabled = False
        If (RadioButton14.Checked) Then
            RadioButton14.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton15.Checked) Then
            RadioButton15.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton13.Checked) Then
            RadioButton13.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        GroupBox8.Enabled = False
        If (RadioButton24.Checked) Then
            RadioButton24.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton23.Checked) Then
            RadioButton23.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton22.Checked) Then
            RadioButton22.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        GroupBox9.Enabled = False
        If (RadioButton27.Checked) Then
            RadioButton27.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton26.Checked) Then
            RadioButton26.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton25.Checked) Then
            RadioButton25.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        GroupBox12.Enabled = False
        If (RadioButton36.Checked) Then
            RadioButton36.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton34.Checked) Then
            RadioButton34.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton35.Checked) Then
            RadioButton35.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        GroupBox10.Enabled = False
        If (RadioButton29.Checked) Then
            RadioButton29.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton30.Checked) Then
            RadioButton30.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton28.Checked) Then
            RadioButton28.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        GroupBox7.Enabled = False
        If (RadioButton20.Checked) Then
            RadioButton20.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton21.Checked) Then
            RadioButton21.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton19.Checked) Then
            RadioButton19.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        GroupBox11.Enabled = False
        If (RadioButton31.Checked) Then
            RadioButton31.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton33.Checked) Then
            RadioButton33.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton32.Checked) Then
            RadioButton32.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        GroupBox14.Enabled = False
        If (RadioButton41.Checked) Then
            RadioButton41.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton40.Checked) Then
            RadioButton40.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton42.Checked) Then
            RadioButton42.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Another two-option group; Losowanko only places these buttons in the first two slots and
    ''' does not preselect either, so the unchecked case in the note above can happen here.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        GroupBox13.Enabled = False
        If (RadioButton38.Checked) Then
            RadioButton38.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton39.Checked) Then
            RadioButton39.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        GroupBox16.Enabled = False
        If (RadioButton47.Checked) Then
            RadioButton47.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton48.Checked) Then
            RadioButton48.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        GroupBox15.Enabled = False
        If (RadioButton44.Checked) Then
            RadioButton44.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton45.Checked) Then
            RadioButton45.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        GroupBox18.Enabled = False
        If (RadioButton53.Checked) Then
            RadioButton53.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton54.Checked) Then
            RadioButton54.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton52.Checked) Then
            RadioButton52.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        GroupBox17.Enabled = False
        If (RadioButton50.Checked) Then
            RadioButton50.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton51.Checked) Then
            RadioButton51.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton49.Checked) Then
            RadioButton49.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Last of the two-option handlers; RadioButton60 is its scoring answer.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        GroupBox20.Enabled = False
        If (RadioButton60.Checked) Then
            RadioButton60.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton58.Checked) Then
            RadioButton58.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        GroupBox19.Enabled = False
        If (RadioButton57.Checked) Then
            RadioButton57.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf (RadioButton55.Checked) Then
            RadioButton55.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Called after every counted answer to refresh the counter and to show the result form once
    ''' all questions are answered.
    ''' </summary>
    Sub Ostatni()
        ' Shows how many questions are left, e.g. after 7 counted answers the label reads 13.
        Label23.Text = (20 - iloscPytan).ToString
        ' Equality rather than a range check: the result form is shown exactly when the count
        ' reaches 20, which happens once because each group disables itself after use.
        If (iloscPytan = 20) Then
            ' A form must have TopLevel set to False before it can be added to another control's
            ' Controls collection; WinForms throws otherwise.
            szybkosc_czytania_tydz2_pozzro.TopLevel = False
            Dim x As New Point
            Me.Controls.Add(szybkosc_czytania_tydz2_pozzro)
            ' Centres the embedded form: the division gives a Double that is implicitly converted
            ' to Integer, e.g. a width of 800 with a child width of 500 gives X = 150.
            x.X = (Me.Width - szybkosc_czytania_tydz2_pozzro.Width) / 2
            x.Y = (Me.Height - szybkosc_czytania_tydz2_pozzro.Height) / 2
            szybkosc_czytania_tydz2_pozzro.Location = x
            szybkosc_czytania_tydz2_pozzro.Show()
            ' BringToFront keeps the result form above Panel1 and the other controls already on
            ' this form.
            szybkosc_czytania_tydz2_pozzro.BringToFront()
        End If
    End Sub

    Private Sub szybkosc_czytania_pytania_do_tekstu_tydzien1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres Panel1 horizontally while keeping its current vertical position; this runs
        ' before Losowanko so the layout is fixed before the answers are shuffled.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel1.Location.Y)
        Losowanko()
    End Sub

    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Dim wynik As System.Windows.Forms.DialogResult
        ' Warns that leaving means the exercise will not be counted as completed; any answer other
        ' than Yes leaves everything open.
        wynik = MessageBox.Show("Jeśli wyjdziesz ćwiczenie nie zostanie zaliczone.", "Uwaga !", MessageBoxButtons.YesNo)
        If wynik = System.Windows.Forms.DialogResult.Yes Then
            ' On Yes, closes the Szybkosc_czytania_tydzien2 form first, then this form, then calls
            ' Forma_podstawowa.odblokuj.
            Szybkosc_czytania_tydzien2.Close()
            Me.Close()
            Forma_podstawowa.odblokuj()
        End If
    End Sub

    ''' <summary>
    ''' Randomises answer order per question using three fixed slots, 25 pixels apart vertically,
    ''' inside each GroupBox.
    ''' </summary>
    Private Sub Losowanko()
        Dim ListaPoz As New List(Of Point)
        Dim poz1 As New Point(22, 88)
        Dim poz2 As New Point(22, 113)
        Dim poz3 As New Point(22, 138)
        ListaPoz.Add(poz1)
        ListaPoz.Add(poz2)
        ListaPoz.Add(poz3)
        ' Only direct GroupBox children of Panel2 are processed; the exact type comparison also
        ' skips any control derived from GroupBox.
        For Each kontrolka As Object In Me.Panel2.Controls
            If kontrolka.GetType() Is GetType(System.Windows.Forms.GroupBox) Then
                Dim ListaRadioButtonow As New List(Of System.Windows.Forms.RadioButton)
                Dim ListaZajetychPozycji As New List(Of Boolean)
                ' Radio buttons are collected in the order they appear in the group's Controls
                ' collection, and each one gets a matching "slot taken" flag at the same index.
                For Each dziecko As Object In kontrolka.controls
                    If dziecko.GetType Is GetType(System.Windows.Forms.RadioButton) Then
                        ListaRadioButtonow.Add(dziecko)
                        ListaZajetychPozycji.Add(False)
                    ElseIf dziecko.GetType Is GetType(System.Windows.Forms.Label) Then
                        ' Every label in a group gets the same position and fixed size, so long
                        ' question text wraps inside a 349 by 64 area instead of resizing the
                        ' label.
                        dziecko.location = New Point(15, 21)
                        dziecko.autosize = False
                        dziecko.size = New Size(349, 64)
                    End If
                    ' This check runs for each child visited, not once per group, so once three
                    ' radio buttons have been collected the shuffle is repeated for every later
                    ' child in the same group.
                    If ListaRadioButtonow.Count > 2 Then

                        Dim nr As Integer = 0
                        While nr < 3
                            ' Rejection sampling: Next(0, 3) returns 0, 1 or 2, and a draw is
                            ' retried until it hits an index not yet placed. For example, the
                            ' draws 2, 2, 0, 1 put button 2 at y=88, skip the repeated 2, put
                            ' button 0 at y=113 and button 1 at y=138.
                            Dim tmp As Integer = rand.Next(0, 3)
                            ' Only indices 0 to 2 are drawn, so only the first three radio buttons
                            ' collected are moved.
                            If ListaZajetychPozycji(tmp) = False Then
                                ListaZajetychPozycji(tmp) = True
                                ListaRadioButtonow(tmp).Location = ListaPoz.Item(nr)
                                nr += 1
                            End If
                        End While
                        ' Preselects the first radio button collected, wherever it landed, so a
                        ' three-option group always has an answer checked when its button is
                        ' pressed.
                        ListaRadioButtonow.Item(0).Checked = True
                        ListaRadioButtonow.Item(1).Checked = False
                        ListaRadioButtonow.Item(2).Checked = False

                    ElseIf ListaRadioButtonow.Count = 2 Then
                        ' Two-option groups are not shuffled: they always take the top two slots
                        ' in collection order, and neither button is preselected.
                        For i As Integer = 0 To ListaRadioButtonow.Count - 1
                            ListaRadioButtonow.Item(i).Location = ListaPoz.Item(i)
                        Next
                    End If

                Next

            End If
        Next

    End Sub
End Class
