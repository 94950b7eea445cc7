''' <summary>
''' Runs a reading quiz of twenty question group boxes, each with two or three radio answers and its
''' own check button. On load the form centres Panel1, and Losowanko sizes each question label in
''' Panel2's group boxes, shuffles the three-answer radios into fixed slots and preselects one. Each
''' check handler disables its group, colours the chosen radio green if it is the correct one or
''' tomato otherwise, adds 5 to rezultat for a correct pick, increments iloscPytan and then calls
''' Ostatni. Ostatni shows how many questions remain and, when the count reaches 20, embeds the
''' result form szybkoscczytania_tydz1_pozzro centred over this one. The exit picture asks for
''' confirmation before closing the text form and this form and unlocking the base form.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien1
    ''' <summary>
    ''' Count of answered questions; every check handler increments it before calling Ostatni, which
    ''' ends the quiz only when it equals exactly 20.
    ''' </summary>
    Private iloscPytan As Integer = 0
    ''' <summary>
    ''' Score, raised by 5 per correct answer, so twenty correct answers give 100; it is Public, so
    ''' code outside the form can read it.
    ''' </summary>
    Public rezultat As Integer = 0
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class

    ''' <summary>
    ''' A single generator per form instance, used by every shuffle in Losowanko.
    ''' </summary>
    Dim rand As New Random()

    ''' <summary>
    ''' With all 20 answers in, this closes the text form, refreshes the main menu's exercise list,
    ''' closes this form and unlocks the base form without asking; otherwise it warns that the
    ''' result won't be saved and closes only on Yes, without the menu refresh.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs)
        If (iloscPytan = 20) Then
            Szybkosc_czytania_tydzien1.Close()
            Menu_glowne.Refresh_form_cwiczenia()
            Me.Close()
            Forma_podstawowa.odblokuj()
        Else
            Dim Odpowiedz As Integer
            ' MessageBox.Show returns a DialogResult; storing it in an Integer still lets the
            ' comparison with DialogResult.Yes work through the enum's integer value.
            Odpowiedz = MessageBox.Show("Nie odpowiedziałeś jeszcze na wszystkie pytania, jeśli tego nie zrobisz twój wynik nie będzie zapisany.", "Uwaga !", MessageBoxButtons.YesNo)

            If (Odpowiedz = DialogResult.Yes) Then

                Szybkosc_czytania_tydzien1.Close()
                Me.Close()

                Forma_podstawowa.odblokuj()
            End If
        End If
    End Sub

    ''' <summary>
    ''' In every check handler the first branch holds the correct answer and is the only one that
    ''' scores; here it is RadioButton2. Losowanko preselects a radio in three-answer groups, so one
    ''' of the branches finds a checked radio.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GroupBox1.Enabled = False

        If RadioButton2.Checked = True Then
            RadioButton2.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            ' Ostatni must run after the increment so the remaining-count label and the 20 test
            ' see the new count.
            Ostatni()

        ElseIf (RadioButton1.Checked = True) Then
            RadioButton1.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton3.Checked = True) Then
            RadioButton3.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub


    ''' <summary>
    ''' Two-answer groups get no preselected radio from Losowanko. If neither is checked, the check
    ''' does nothing and the question stays open.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not RadioButton6.Checked AndAlso Not RadioButton5.Checked Then Return
        GroupBox2.Enabled = False
        ' RadioButton6 is the correct answer; RadioButton5 only counts the question.
        If RadioButton6.Checked = True Then
            RadioButton6.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton5.Checked = True) Then
            RadioButton5.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton10; choosing RadioButton11 or RadioButton12 counts the question
    ''' without points.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GroupBox4.Enabled = False
        If RadioButton10.Checked = True Then
            RadioButton10.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton11.Checked = True) Then

            RadioButton11.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton12.Checked = True) Then

            RadioButton12.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton9; the other two radios only count the question.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        GroupBox3.Enabled = False

        If RadioButton9.Checked = True Then
            RadioButton9.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton8.Checked = True) Then
            RadioButton8.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton7.Checked = True) Then
            RadioButton7.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton18.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        GroupBox6.Enabled = False
        If RadioButton18.Checked = True Then
            RadioButton18.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton17.Checked = True) Then
            RadioButton17.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton16.Checked = True) Then
            RadioButton16.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton14; the branch order differs from the radio numbering, so go by
    ''' the scoring branch.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        GroupBox5.Enabled = False

        If RadioButton14.Checked = True Then
            RadioButton14.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton15.Checked = True) Then
            RadioButton15.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton13.Checked = True) Then
            RadioButton13.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton24.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        GroupBox8.Enabled = False
        If RadioButton24.Checked = True Then
            RadioButton24.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton23.Checked = True) Then
            RadioButton23.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton22.Checked = True) Then
            RadioButton22.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton27.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        GroupBox9.Enabled = False
        If RadioButton27.Checked = True Then
            RadioButton27.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton26.Checked = True) Then
            RadioButton26.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton25.Checked = True) Then
            RadioButton25.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton36, tested before RadioButton34 and RadioButton35.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        GroupBox12.Enabled = False
        If RadioButton36.Checked = True Then
            RadioButton36.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton34.Checked = True) Then
            RadioButton34.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton35.Checked = True) Then
            RadioButton35.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton29.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        GroupBox10.Enabled = False
        If RadioButton29.Checked = True Then
            RadioButton29.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton30.Checked = True) Then
            RadioButton30.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton28.Checked = True) Then
            RadioButton28.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton20.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        GroupBox7.Enabled = False
        If RadioButton20.Checked = True Then
            RadioButton20.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton21.Checked = True) Then
            RadioButton21.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton19.Checked = True) Then
            RadioButton19.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton31.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        GroupBox11.Enabled = False
        If RadioButton31.Checked = True Then
            RadioButton31.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton33.Checked = True) Then
            RadioButton33.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton32.Checked = True) Then
            RadioButton32.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton41.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        GroupBox14.Enabled = False
        If RadioButton41.Checked = True Then
            RadioButton41.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton40.Checked = True) Then
            RadioButton40.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton42.Checked = True) Then
            RadioButton42.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Two-answer group, so it keeps the same empty-selection guard as Button2; RadioButton38 is
    ''' correct.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        If Not RadioButton38.Checked AndAlso Not RadioButton39.Checked Then Return
        GroupBox13.Enabled = False
        If RadioButton38.Checked = True Then
            RadioButton38.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton39.Checked = True) Then
            RadioButton39.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Two-answer group with the empty-selection guard; RadioButton47 is correct.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If Not RadioButton47.Checked AndAlso Not RadioButton48.Checked Then Return
        GroupBox16.Enabled = False
        If RadioButton47.Checked = True Then
            RadioButton47.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton48.Checked = True) Then
            RadioButton48.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Two-answer group with the empty-selection guard; RadioButton44 is correct.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If Not RadioButton44.Checked AndAlso Not RadioButton45.Checked Then Return
        GroupBox15.Enabled = False
        If RadioButton44.Checked = True Then
            RadioButton44.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton45.Checked = True) Then
            RadioButton45.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton53.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        GroupBox18.Enabled = False
        If RadioButton53.Checked = True Then
            RadioButton53.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton54.Checked = True) Then
            RadioButton54.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton52.Checked = True) Then
            RadioButton52.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton50.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        GroupBox17.Enabled = False
        If RadioButton50.Checked = True Then
            RadioButton50.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton51.Checked = True) Then
            RadioButton51.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton49.Checked = True) Then
            RadioButton49.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton58.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        GroupBox20.Enabled = False
        If RadioButton58.Checked = True Then
            RadioButton58.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton60.Checked = True) Then
            RadioButton60.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton59.Checked = True) Then
            RadioButton59.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    ''' <summary>
    ''' Correct answer: RadioButton57.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        GroupBox19.Enabled = False
        If RadioButton57.Checked = True Then
            RadioButton57.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton56.Checked = True) Then
            RadioButton56.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton55.Checked = True) Then
            RadioButton55.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub


    ''' <summary>
    ''' Called after every counted answer: refreshes the remaining-question display and, once the
    ''' last question is answered, shows the result form inside this one.
    ''' </summary>
    Private Sub Ostatni()
        ' Remaining questions, e.g. after 7 answers the label reads 13 and after the last answer
        ' it reads 0.
        Label23.Text = (20 - iloscPytan).ToString()

        ' Equality test, so the result form appears at the moment the counter reaches 20 and not
        ' on later increments.
        If (iloscPytan = 20) Then
            ' A Form can be added to another control's Controls only when it is not top-level;
            ' WinForms rejects a top-level form there.
            szybkoscczytania_tydz1_pozzro.TopLevel = False
            Controls.Add(szybkoscczytania_tydz1_pozzro)
            ' Centres the child in this form: with Width 900 and a child 500 wide, X = (900 - 500)
            ' / 2 = 200. The / gives a Double that is converted to Integer on assignment, so odd
            ' differences are rounded.
            szybkoscczytania_tydz1_pozzro.Location = New Point((Width - szybkoscczytania_tydz1_pozzro.Width) / 2, (Height - szybkoscczytania_tydz1_pozzro.Height) / 2)
            szybkoscczytania_tydz1_pozzro.Show()
            ' Brings the result form to the top of the z-order so it covers Panel1 and the
            ' question groups already on the form.
            szybkoscczytania_tydz1_pozzro.BringToFront()

        End If
    End Sub


    Private Sub szybkosc_czytania_pytania_do_tekstu_tydzien1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres Panel1 horizontally and keeps its vertical position.
        Panel1.Location = New Point((Width - Panel1.Width) / 2, Panel1.Location.Y)
        ' Processes pending window messages before the layout work in Losowanko starts.
        Application.DoEvents()

        ' Answer layout and preselection must be done before the user can press any check button.
        Losowanko()

    End Sub


    ''' <summary>
    ''' This asks on every exit, whatever the number of answered questions. Yes closes the text form
    ''' and this one, and unlocks the main window.
    ''' </summary>
    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs) Handles PictureBox3.Click

        Dim Odpowiedz As Integer
        Odpowiedz = MessageBox.Show("Jeśli wyjdziesz ćwiczenie nie zostanie zaliczone.", "Uwaga !", MessageBoxButtons.YesNo)

        If (Odpowiedz = DialogResult.Yes) Then

            Szybkosc_czytania_tydzien1.Close()
            Me.Close()
            Forma_podstawowa.odblokuj()

        End If
    End Sub


    ''' <summary>
    ''' Arranges each question group in Panel2: resizes its label and puts its radio answers into
    ''' fixed vertical slots, in random order with the first radio preselected when there are three,
    ''' or in control order when there are two.
    ''' </summary>
    Private Sub Losowanko()

        ' Zdefiniowanie listy Pointów
        Dim lista_punktow_radio As New List(Of Point)

        ' Punkty radio buttonow
        Dim radio1Pkt As New Point(22, 88)
        ' Three answer slots at x = 22, 25 px apart; list index 0 is the top slot.
        Dim radio2Pkt As New Point(22, 113)
        Dim radio3Pkt As New Point(22, 138)

        ' Dodanie punktow do listy
        lista_punktow_radio.Add(radio1Pkt)
        lista_punktow_radio.Add(radio2Pkt)
        lista_punktow_radio.Add(radio3Pkt)

        ' Przegladanie wszystkich kontrolek 

        For Each kontrolka In Panel2.Controls

            ' Compares exact types, so only plain GroupBox, RadioButton and Label controls match.
            ' kontrolka and a are typed Object here, so these lowercase member calls are
            ' late-bound and rely on Option Strict Off.
            If (kontrolka.gettype Is GetType(GroupBox)) Then

                ' Typ radio button
                Dim radioList As New List(Of RadioButton)

                ' Typ bool
                Dim wykorzystany_radio As New List(Of Boolean)

                ' radioList and wykorzystany_radio grow together, so index k in both refers to the
                ' same radio: its entry in the second list records whether it already has a slot.
                For Each a In kontrolka.controls


                    ' Dodanie radio itema do listy wszystkich radio itemow w aktualnej groupboxie
                    If (a.gettype Is GetType(RadioButton)) Then
                        ' Adding an Object to a List(Of RadioButton) relies on the implicit
                        ' conversion allowed with Option Strict Off.
                        radioList.Add(a)

                        ' Od razu dodanie radio itema do listy wykorzystanych
                        wykorzystany_radio.Add(False)
                    Else
                        If (a.gettype Is GetType(Label)) Then
                            ' A fixed 349 x 64 box at (15, 21) ends at y = 85, just above the
                            ' first answer slot at y = 88; AutoSize is turned off so the size
                            ' holds and long text wraps inside it.
                            a.location = New Point(15, 21)
                            a.autosize = False
                            a.size = New Size(349, 64)
                        End If
                    End If


                    ' Jesli radiobutton w liscie jest
                    If (radioList.Count > 2) Then

                        ' i is the next slot to fill; radios are drawn at random and a draw is
                        ' rejected if that radio already has a slot.
                        Dim i As Integer = 0

                        Do While (i < 3)

                            ' losowanie punktu z listy
                            Dim los_radio As Integer = rand.Next(0, 3)


                            ' jesli nie był wykorzystany
                            If (wykorzystany_radio(los_radio) = False) Then

                                ' to go wykorzystujemy
                                wykorzystany_radio(los_radio) = True

                                ' Dodanie punktu do elementu
                                radioList(los_radio).Location = lista_punktow_radio(i)

                                ' i advances only on an unused radio, so every slot receives
                                ' exactly one radio and no radio is placed twice.
                                i = i + 1
                            End If

                        Loop

                        ' OD razu sprawdzenie czy ktos jest zaznaczony

                        radioList(0).Checked = True
                        ' radioList(0) is the first radio in the group's control order, not the
                        ' top slot, so the preselected answer lands at a random position. The
                        ' explicit False on the other two leaves exactly one checked, which the
                        ' three-answer check handlers rely on.
                        radioList(1).Checked = False
                        radioList(2).Checked = False

                    Else
                        ' Two-answer groups are not shuffled: their radios take the top two slots
                        ' in control order, and none is preselected.
                        If (radioList.Count = 2) Then
                            For n = 0 To (radioList.Count - 1)
                                radioList(n).Location = lista_punktow_radio(n)
                            Next
                        End If
                    End If

                Next

            End If



        Next


    End Sub

End Class
