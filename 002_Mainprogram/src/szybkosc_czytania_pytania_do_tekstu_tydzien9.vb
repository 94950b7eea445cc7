' Scores a twenty-question reading comprehension quiz and hands the result on when the quiz is
' left. Each check handler reads its own group of radio buttons, locks that group, and colours the
' chosen option. It then updates two shared counters: the number of answered questions and the
' score. The exit picture reads both counters. With all twenty answered it passes the score to the
' speed-reading helper, refreshes the main menu and closes; otherwise it asks before closing
' without passing anything on.
Imports System.Windows.Forms

''' <summary>
''' Comprehension quiz form with twenty questions. Each question's GroupBoxN has its own ButtonN
''' handler that, once an option is chosen, locks the box, colours that option, and updates the
''' counters below.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien9
    ''' <summary>
    ''' Count of questions whose check has gone through. Only a value of exactly 20 lets the exit
    ''' handler pass the score on; nineteen answered questions still count as unfinished.
    ''' </summary>
    Dim iloscPytan As Integer = 0
    ''' <summary>
    ''' Running score, raised by 5 for each correct answer and never lowered, so it stays between 0
    ''' and 100. For example, 14 correct answers out of 20 give 70.
    ''' </summary>
    Dim rezultat As Integer = 0
    ''' <summary>
    ''' Helper owned by this form and used only in the exit handler, where it receives the final
    ''' score.
    ''' </summary>
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class

    ''' <summary>
    ''' Can be clicked at any time, because it decides from iloscPytan alone whether the quiz is
    ''' complete rather than from which boxes are still enabled.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Each box is disabled on its first answered check, so no question can be counted twice
        ' and this value cannot pass 20.
        If iloscPytan = 20 Then
            ' Hands na_exicie three values: the reading speed held by the
            ' Szybkosc_czytania_tydzien1 form, the literal key string and the accumulated
            ' rezultat. This happens before any form is closed or refreshed.
            Szybkosc_czytania_class.na_exicie(Szybkosc_czytania_tydzien1.szybkoscczytania, "SzybkoscCzytania_tydzien1", rezultat)
            Szybkosc_czytania_tydzien2.Close()
            ' The main menu's exercise list is refreshed only on this completed path, after the
            ' result has been handed over and before this form closes.
            Menu_glowne.Refresh_form_cwiczenia()
            Me.Close()
        Else
            Dim myResult As DialogResult
            ' The Polish text warns that the result will not be saved if the user leaves now. Any
            ' answer other than Yes leaves the quiz open, with its counters and locked boxes
            ' unchanged, so the user can carry on.
            myResult = MessageBox.Show("Nie odpowiedziałeś jeszcze na wszystkie pytania, jeśli tego nie zrobisz twój wynik nie będzie zapisany.", "Uwaga !", MessageBoxButtons.YesNo)
            If myResult = DialogResult.Yes Then
                ' On this path rezultat is dropped: na_exicie is not called and the main menu is
                ' not refreshed, although the other form is still closed.
                Szybkosc_czytania_tydzien2.Close()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' With no option selected the check does nothing and the question stays open, so the
        ' total can still reach 20.
        If Not RadioButton2.Checked AndAlso Not RadioButton1.Checked AndAlso Not RadioButton3.Checked Then Return
        ' The whole GroupBox is locked before scoring, so its button and options cannot be used
        ' again. This is what keeps each question to a single count.
        GroupBox1.Enabled = False
        ' The first option tested in each handler is the one scored as correct and coloured
        ' LightGreen. The others only turn Tomato and add to the count, so a wrong answer still
        ' brings the quiz closer to the 20 needed to finish.
        If RadioButton2.Checked = True Then
            RadioButton2.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton1.Checked = True Then
            RadioButton1.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton3.Checked = True Then
            RadioButton3.BackColor = Color.Tomato
            iloscPytan += 1
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Question two offers only two options: RadioButton6 is scored correct and RadioButton5
        ' wrong. The same empty-selection guard applies.
        If Not RadioButton6.Checked AndAlso Not RadioButton5.Checked Then Return
        GroupBox2.Enabled = False
        If RadioButton6.Checked = True Then
            RadioButton6.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton5.Checked = True Then
            RadioButton5.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The handlers appear in this file out of GroupBox order. Each one touches only its own
        ' numbered GroupBox and radio buttons, so questions can be answered in any order.
        If Not RadioButton10.Checked AndAlso Not RadioButton11.Checked AndAlso Not RadioButton12.Checked Then Return
        GroupBox4.Enabled = False
        If RadioButton10.Checked = True Then
            RadioButton10.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton11.Checked = True Then
            RadioButton11.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton12.Checked = True Then
            RadioButton12.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' RadioButton9 is scored correct here even though it has the highest number of the three.
        ' The correct option is fixed by its position first in the If chain, not by its number.
        If Not RadioButton9.Checked AndAlso Not RadioButton8.Checked AndAlso Not RadioButton7.Checked Then Return
        GroupBox3.Enabled = False
        If RadioButton9.Checked = True Then
            RadioButton9.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton8.Checked = True Then
            RadioButton8.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton7.Checked = True Then
            RadioButton7.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Question six follows the same pattern: RadioButton18 earns 5 points, while 17 or 16 only
        ' mark the question as answered.
        If Not RadioButton18.Checked AndAlso Not RadioButton17.Checked AndAlso Not RadioButton16.Checked Then Return
        GroupBox6.Enabled = False
        If RadioButton18.Checked = True Then
            RadioButton18.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton17.Checked = True Then
            RadioButton17.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton16.Checked = True Then
            RadioButton16.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' For question five, picking RadioButton15 or RadioButton13 raises iloscPytan but leaves
        ' rezultat unchanged.
        If Not RadioButton14.Checked AndAlso Not RadioButton15.Checked AndAlso Not RadioButton13.Checked Then Return
        GroupBox5.Enabled = False
        If RadioButton14.Checked = True Then
            RadioButton14.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton15.Checked = True Then
            RadioButton15.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton13.Checked = True Then
            RadioButton13.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Worked example: if questions one to eight are answered with four correct, iloscPytan is
        ' 8 and rezultat is 20, and the exit handler would still ask before closing.
        If Not RadioButton24.Checked AndAlso Not RadioButton23.Checked AndAlso Not RadioButton22.Checked Then Return
        GroupBox8.Enabled = False
        If RadioButton24.Checked = True Then
            RadioButton24.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton23.Checked = True Then
            RadioButton23.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton22.Checked = True Then
            RadioButton22.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Only one branch runs per click, because the If chain stops at the first checked option
        ' it finds.
        If Not RadioButton27.Checked AndAlso Not RadioButton26.Checked AndAlso Not RadioButton25.Checked Then Return
        GroupBox9.Enabled = False
        If RadioButton27.Checked = True Then
            RadioButton27.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton26.Checked = True Then
            RadioButton26.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton25.Checked = True Then
            RadioButton25.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' Question twelve treats RadioButton36 as correct and 34 and 35 as wrong; the guard lists
        ' the options in the same order as the chain.
        If Not RadioButton36.Checked AndAlso Not RadioButton34.Checked AndAlso Not RadioButton35.Checked Then Return
        GroupBox12.Enabled = False
        If RadioButton36.Checked = True Then
            RadioButton36.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton34.Checked = True Then
            RadioButton34.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton35.Checked = True Then
            RadioButton35.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' For question ten the correct option, RadioButton29, sits between the two wrong ones by
        ' number. Its place first in the chain is what marks it as correct.
        If Not RadioButton29.Checked AndAlso Not RadioButton30.Checked AndAlso Not RadioButton28.Checked Then Return
        GroupBox10.Enabled = False
        If RadioButton29.Checked = True Then
            RadioButton29.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton30.Checked = True Then
            RadioButton30.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton28.Checked = True Then
            RadioButton28.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Question seven: RadioButton20 adds 5, while 21 and 19 only count the question as
        ' answered.
        If Not RadioButton20.Checked AndAlso Not RadioButton21.Checked AndAlso Not RadioButton19.Checked Then Return
        GroupBox7.Enabled = False
        If RadioButton20.Checked = True Then
            RadioButton20.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton21.Checked = True Then
            RadioButton21.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton19.Checked = True Then
            RadioButton19.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Question eleven: RadioButton31 is scored correct. The guard returns early when none of
        ' 31, 33 or 32 is checked, leaving the box enabled.
        If Not RadioButton31.Checked AndAlso Not RadioButton33.Checked AndAlso Not RadioButton32.Checked Then Return
        GroupBox11.Enabled = False
        If RadioButton31.Checked = True Then
            RadioButton31.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton33.Checked = True Then
            RadioButton33.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton32.Checked = True Then
            RadioButton32.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Question fourteen: RadioButton41 is correct, and 40 and 42 are coloured Tomato when
        ' chosen.
        If Not RadioButton41.Checked AndAlso Not RadioButton40.Checked AndAlso Not RadioButton42.Checked Then Return
        GroupBox14.Enabled = False
        If RadioButton41.Checked = True Then
            RadioButton41.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton40.Checked = True Then
            RadioButton40.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton42.Checked = True Then
            RadioButton42.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Another two-option question: RadioButton38 earns the 5 points and RadioButton39 does
        ' not.
        If Not RadioButton38.Checked AndAlso Not RadioButton39.Checked Then Return
        GroupBox13.Enabled = False
        If RadioButton38.Checked = True Then
            RadioButton38.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton39.Checked = True Then
            RadioButton39.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Question sixteen also has two options, with RadioButton47 correct. If neither option is
        ' checked, GroupBox16 stays enabled for another try.
        If Not RadioButton47.Checked AndAlso Not RadioButton48.Checked Then Return
        GroupBox16.Enabled = False
        If RadioButton47.Checked = True Then
            RadioButton47.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton48.Checked = True Then
            RadioButton48.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Question fifteen is the last two-option check. RadioButton44 is correct and
        ' RadioButton45 is wrong.
        If Not RadioButton44.Checked AndAlso Not RadioButton45.Checked Then Return
        GroupBox15.Enabled = False
        If RadioButton44.Checked = True Then
            RadioButton44.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton45.Checked = True Then
            RadioButton45.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' Question eighteen: RadioButton53 is correct, and 54 or 52 add only to iloscPytan.
        If Not RadioButton53.Checked AndAlso Not RadioButton54.Checked AndAlso Not RadioButton52.Checked Then Return
        GroupBox18.Enabled = False
        If RadioButton53.Checked = True Then
            RadioButton53.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton54.Checked = True Then
            RadioButton54.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton52.Checked = True Then
            RadioButton52.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Question seventeen: RadioButton50 is correct. A correct answer here moves rezultat by
        ' exactly 5, whatever has been answered before.
        If Not RadioButton50.Checked AndAlso Not RadioButton51.Checked AndAlso Not RadioButton49.Checked Then Return
        GroupBox17.Enabled = False
        If RadioButton50.Checked = True Then
            RadioButton50.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton51.Checked = True Then
            RadioButton51.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton49.Checked = True Then
            RadioButton49.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Question twenty: RadioButton58 is correct, and 60 and 59 are wrong.
        If Not RadioButton58.Checked AndAlso Not RadioButton60.Checked AndAlso Not RadioButton59.Checked Then Return
        GroupBox20.Enabled = False
        If RadioButton58.Checked = True Then
            RadioButton58.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton60.Checked = True Then
            RadioButton60.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton59.Checked = True Then
            RadioButton59.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Once this check and the other nineteen have each gone through once, iloscPytan is 20.
        ' With every answer correct rezultat would then be 100, and the exit handler passes the
        ' score on without asking.
        If Not RadioButton57.Checked AndAlso Not RadioButton56.Checked AndAlso Not RadioButton55.Checked Then Return
        GroupBox19.Enabled = False
        If RadioButton57.Checked = True Then
            RadioButton57.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
        ElseIf RadioButton56.Checked = True Then
            RadioButton56.BackColor = Color.Tomato
            iloscPytan += 1
        ElseIf RadioButton55.Checked = True Then
            RadioButton55.BackColor = Color.Tomato
            iloscPytan += 1
        End If
    End Sub
End Class
