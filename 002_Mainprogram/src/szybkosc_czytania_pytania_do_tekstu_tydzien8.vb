''' <summary>
''' Runs a twenty-question multiple-choice quiz and saves its score only when every question has
''' been graded. Twenty button handlers each grade one question group, in any order the user likes.
''' All of them update two shared form-level counters: the number of graded questions and a score
''' that gains 5 points per right answer, so the top score is 100. A click on PictureBox3 ends the
''' quiz. It reads both counters and passes the score to Szybkosc_czytania_class.na_exicie only when
''' the count is exactly 20, then closes this form and the Szybkosc_czytania_tydzien2 form.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien8
    ''' <summary>
    ''' Number of questions graded so far. Each graded click adds 1, whether the answer was right or
    ''' wrong, and the exit handler compares the total with 20 to decide whether the score is saved.
    ''' </summary>
    Dim iloscPytan As Integer = 0
    ''' <summary>
    ''' Running score in points, 5 per correct answer. For example, 17 right and 3 wrong answers
    ''' give 85. It starts at 0 for each new instance of this form and is read only on the exit
    ''' path.
    ''' </summary>
    Dim rezultat As Integer = 0
    ''' <summary>
    ''' Helper object created together with the form. Only its na_exicie method is used, on the exit
    ''' path, to hand over the final score.
    ''' </summary>
    Dim Szybkosc_czytania_class As Szybkosc_czytania_class = New Szybkosc_czytania_class()

    ''' <summary>
    ''' Exit handler. With all twenty questions graded it saves and closes. Otherwise it asks the
    ''' user whether to leave without saving.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.Click
        ' Exact equality: with 19 graded questions this takes the warning branch, so a partial
        ' score is never passed on.
        If (iloscPytan = 20) Then
            ' Passes na_exicie three things: the szybkoscczytania value read from
            ' Szybkosc_czytania_tydzien1, a key string and the accumulated score. It runs before
            ' any form is closed.
            Me.Szybkosc_czytania_class.na_exicie(Szybkosc_czytania_tydzien1.szybkoscczytania, "SzybkoscCzytania_tydzien1", rezultat)
            Szybkosc_czytania_tydzien2.Close()
            ' The main menu is refreshed only on this saving path, not when the user leaves early.
            Menu_glowne.Refresh_form_cwiczenia()
            Me.Close()
        Else
            ' The Polish warning says not all questions are answered and the result will not be
            ' saved. Yes means leave anyway.
            Dim dialog As DialogResult = MessageBox.Show("Nie odpowiedziałeś jeszcze na wszystkie pytania, jeśli tego nie zrobisz twój wynik nie będzie zapisany.", "Uwaga !", MessageBoxButtons.YesNo)
            ' Choosing No closes nothing and leaves both counters as they were, so the user can go
            ' on answering.
            If dialog = DialogResult.Yes Then
                ' Early exit closes the same two forms as the saving path but skips na_exicie and
                ' the menu refresh.
                Szybkosc_czytania_tydzien2.Close()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every check handler follows this pattern. With no option chosen it does nothing and the
    ''' question stays open. Otherwise it disables the group, then colours only the chosen button:
    ''' LightGreen with 5 points if right, Tomato if wrong. Either way it counts the question as
    ''' answered.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        'prawidłowe '180-250 słów/minute'
        If Not RadioButton2.Checked AndAlso Not RadioButton1.Checked AndAlso Not RadioButton3.Checked Then Return
        ' Disabling the group locks the chosen option, so its colour stays tied to the answer that
        ' was graded. For example, choosing RadioButton2 here adds 5 to rezultat and 1 to
        ' iloscPytan.
        GroupBox1.Enabled = False

        ' The correct option is tested first, and here it is RadioButton2, not the lowest-numbered
        ' button. Button numbers do not follow answer order.
        If (RadioButton2.Checked = True) Then
            RadioButton2.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton1.Checked = True) Then
            RadioButton1.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton3.Checked = True) Then
            RadioButton3.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        'prawidłowe tak 
        If Not RadioButton6.Checked AndAlso Not RadioButton5.Checked Then Return
        GroupBox2.Enabled = False

        ' RadioButton6 is the right choice and RadioButton5 the only wrong one.
        If (RadioButton6.Checked = True) Then
            RadioButton6.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton5.Checked = True) Then
            RadioButton5.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub
    
    ''' <summary>
    ''' Each button grades the group with its own number, here Button4 with GroupBox4, even though
    ''' the handlers do not appear in numeric order.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        'prawidłowe Wymawianiem w myślach czytanych słów.
        If Not RadioButton10.Checked AndAlso Not RadioButton11.Checked AndAlso Not RadioButton12.Checked Then Return
        GroupBox4.Enabled = False

        ' RadioButton10 scores here; RadioButton11 and RadioButton12 only raise the count.
        If (RadioButton10.Checked = True) Then
            RadioButton10.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton11.Checked = True) Then
            RadioButton11.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton12.Checked = True) Then
            RadioButton12.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        'prawidłowe Sakady 
        If Not RadioButton9.Checked AndAlso Not RadioButton8.Checked AndAlso Not RadioButton7.Checked Then Return
        GroupBox3.Enabled = False

        ' The right answer, RadioButton9, is the highest-numbered button in GroupBox3.
        If (RadioButton9.Checked = True) Then
            RadioButton9.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton8.Checked = True) Then
            RadioButton8.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton7.Checked = True) Then
            RadioButton7.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        'prawidłowe  '70 – 75%' 
        If Not RadioButton18.Checked AndAlso Not RadioButton17.Checked AndAlso Not RadioButton16.Checked Then Return
        ' After this line GroupBox6 stays disabled for the rest of the form's life, because no
        ' handler enables a group again.
        GroupBox6.Enabled = False

        ' Picking RadioButton18 moves, for example, a score of 25 with 5 graded questions to 30
        ' with 6.
        If (RadioButton18.Checked = True) Then
            RadioButton18.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton17.Checked = True) Then
            RadioButton17.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton16.Checked = True) Then
            RadioButton16.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        'prawidłowe '600 słów/minute' 
        If Not RadioButton14.Checked AndAlso Not RadioButton15.Checked AndAlso Not RadioButton13.Checked Then Return
        GroupBox5.Enabled = False

        ' RadioButton14 scores here; RadioButton15 and RadioButton13 are the wrong options.
        If (RadioButton14.Checked = True) Then
            RadioButton14.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton15.Checked = True) Then
            RadioButton15.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton13.Checked = True) Then
            RadioButton13.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        'prawidłowe '1993 roku' 
        If Not RadioButton24.Checked AndAlso Not RadioButton23.Checked AndAlso Not RadioButton22.Checked Then Return
        GroupBox8.Enabled = False

        ' Only the first Checked test that succeeds applies, so exactly one button is coloured per
        ' graded question.
        If (RadioButton24.Checked = True) Then
            RadioButton24.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton23.Checked = True) Then
            RadioButton23.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton22.Checked = True) Then
            RadioButton22.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        'prawidłowe Objęcie wzrokiem całego tekstu.
        If Not RadioButton27.Checked AndAlso Not RadioButton26.Checked AndAlso Not RadioButton25.Checked Then Return
        GroupBox9.Enabled = False

        ' RadioButton27 scores here; RadioButton26 and RadioButton25 only raise the count.
        If (RadioButton27.Checked = True) Then
            RadioButton27.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton26.Checked = True) Then
            RadioButton26.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton25.Checked = True) Then
            RadioButton25.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button12.Click
        'prawidłowe 5 do 9 mnemonów. 
        If Not RadioButton36.Checked AndAlso Not RadioButton34.Checked AndAlso Not RadioButton35.Checked Then Return
        ' GroupBox12 holds RadioButton34 to RadioButton36. The right answer, RadioButton36, is
        ' tested first.
        GroupBox12.Enabled = False

        If (RadioButton36.Checked = True) Then
            RadioButton36.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton34.Checked = True) Then
            RadioButton34.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton35.Checked = True) Then
            RadioButton35.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        'prawidłowe ruchem ust w czasie czytania.
        If Not RadioButton29.Checked AndAlso Not RadioButton30.Checked AndAlso Not RadioButton28.Checked Then Return
        GroupBox10.Enabled = False

        ' RadioButton29 is the correct option; RadioButton30 and RadioButton28 turn Tomato.
        If (RadioButton29.Checked = True) Then
            RadioButton29.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton30.Checked = True) Then
            RadioButton30.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton28.Checked = True) Then
            RadioButton28.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        'prawidłowe 2009 roku 
        If Not RadioButton20.Checked AndAlso Not RadioButton21.Checked AndAlso Not RadioButton19.Checked Then Return
        GroupBox7.Enabled = False

        ' RadioButton20 scores here, although RadioButton19 is the lowest-numbered button in the
        ' group.
        If (RadioButton20.Checked = True) Then
            RadioButton20.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton21.Checked = True) Then
            RadioButton21.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton19.Checked = True) Then
            RadioButton19.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button11.Click
        'prawidłowe w Moskiewskiej Akademii Nauk 
        If Not RadioButton31.Checked AndAlso Not RadioButton33.Checked AndAlso Not RadioButton32.Checked Then Return
        GroupBox11.Enabled = False

        ' RadioButton31 scores here; RadioButton33 and RadioButton32 only raise the count.
        If (RadioButton31.Checked = True) Then
            RadioButton31.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton33.Checked = True) Then
            RadioButton33.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton32.Checked = True) Then
            RadioButton32.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button14.Click
        'prawidłowe 9 tysięcy. 
        If Not RadioButton41.Checked AndAlso Not RadioButton40.Checked AndAlso Not RadioButton42.Checked Then Return
        GroupBox14.Enabled = False

        ' RadioButton41 is correct; RadioButton40 and RadioButton42 are the wrong options.
        If (RadioButton41.Checked = True) Then
            RadioButton41.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton40.Checked = True) Then
            RadioButton40.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton42.Checked = True) Then
            RadioButton42.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click
        'prawidłowe nie
        If Not RadioButton38.Checked AndAlso Not RadioButton39.Checked Then Return
        ' This is a two-option question. A wrong pick changes only the count, for example score 40
        ' with count 9 becomes 40 with count 10.
        GroupBox13.Enabled = False

        If (RadioButton38.Checked = True) Then
            RadioButton38.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton39.Checked = True) Then
            RadioButton39.BackColor = Drawing.Color.Tomato
            iloscPytan += 1

        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button16.Click
        'prawidłowe tak 
        If Not RadioButton47.Checked AndAlso Not RadioButton48.Checked Then Return
        GroupBox16.Enabled = False

        ' RadioButton47 is correct and RadioButton48 is the only wrong option.
        If (RadioButton47.Checked = True) Then
            RadioButton47.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton48.Checked = True) Then
            RadioButton48.BackColor = Drawing.Color.Tomato
            iloscPytan += 1

        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button15.Click
        'prawidłowe nie 
        If Not RadioButton44.Checked AndAlso Not RadioButton45.Checked Then Return
        GroupBox15.Enabled = False

        ' RadioButton44 is correct and RadioButton45 is the only wrong option.
        If (RadioButton44.Checked = True) Then
            RadioButton44.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton45.Checked = True) Then
            RadioButton45.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button18.Click
        'prawidłowe z 292 do 488 słów/minutę. 
        If Not RadioButton53.Checked AndAlso Not RadioButton54.Checked AndAlso Not RadioButton52.Checked Then Return
        GroupBox18.Enabled = False

        ' RadioButton53 scores here; RadioButton54 and RadioButton52 only raise the count.
        If (RadioButton53.Checked = True) Then
            RadioButton53.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton54.Checked = True) Then
            RadioButton54.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton52.Checked = True) Then
            RadioButton52.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click
        'prawidłowe przewidywaniem 
        If Not RadioButton50.Checked AndAlso Not RadioButton51.Checked AndAlso Not RadioButton49.Checked Then Return
        GroupBox17.Enabled = False

        ' RadioButton50 is correct, tested before RadioButton51 and RadioButton49.
        If (RadioButton50.Checked = True) Then
            RadioButton50.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton51.Checked = True) Then
            RadioButton51.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton49.Checked = True) Then
            RadioButton49.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    'prawidłowe 800-1000 słów/minutę
    Private Sub Button20_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button20.Click
        ' As in every handler, clicking with nothing chosen returns before the group is disabled,
        ' so the question can still be answered later.
        If Not RadioButton58.Checked AndAlso Not RadioButton60.Checked AndAlso Not RadioButton59.Checked Then Return
        GroupBox20.Enabled = False

        If (RadioButton58.Checked = True) Then
            RadioButton58.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton60.Checked = True) Then
            RadioButton60.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton59.Checked = True) Then
            RadioButton59.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    'prawidłowe Pracownicy banków i zakładów przemysłowych.
    Private Sub Button19_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button19.Click
        If Not RadioButton57.Checked AndAlso Not RadioButton56.Checked AndAlso Not RadioButton55.Checked Then Return
        GroupBox19.Enabled = False

        ' This is the last of the twenty handlers. Grading each one once brings the count to
        ' exactly 20, the value the exit handler needs to save.
        If (RadioButton57.Checked = True) Then
            RadioButton57.BackColor = Drawing.Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf (RadioButton56.Checked = True) Then
            RadioButton56.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        ElseIf (RadioButton55.Checked = True) Then
            RadioButton55.BackColor = Drawing.Color.Tomato
            iloscPytan += 1
        End If
    End Sub
End Class
