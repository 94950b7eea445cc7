''' <summary>
''' Runs a 20-question multiple-choice quiz. Each question is one of GroupBox1 to GroupBox20,
''' holding two or three radio buttons, and each is answered by its own button. On load, Losowanko
''' lays out the question label in each GroupBox of Panel2 and shuffles the screen order of any
''' three-option answers. Each answer handler locks its group and colours the chosen option green or
''' tomato against a correct option fixed in that handler. It then adds 5 to rezultat for a correct
''' choice, counts the answer in iloscPytan and calls Ostatni. Ostatni shows how many questions
''' remain and, at the twentieth counted answer, embeds szybkosc_czytania_tydz3_pozzro centred over
''' this form.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien3
    ''' <summary>
    ''' Number of answered questions; Ostatni uses it for the remaining-count label and fires the
    ''' final screen when it equals exactly 20.
    ''' </summary>
    Dim iloscPytan As Integer = 0
    ''' <summary>
    ''' Score, raised by 5 per correct answer, so it runs from 0 to 100 over the 20 questions.
    ''' </summary>
    Public rezultat As Integer = 0
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    ''' <summary>
    ''' One shared generator for every shuffle in Losowanko, so all groups draw from the same
    ''' sequence.
    ''' </summary>
    Dim rand As New Random


    '----------------------------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The group is locked before the checks, so if no option is checked the group stays
        ' disabled but the question is never counted. iloscPytan then cannot reach 20.
        GroupBox1.Enabled() = False
        If (RadioButton1.Checked = True) Then
            RadioButton1.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton2.Checked = True) Then
            RadioButton2.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton3.Checked = True) Then
            ' RadioButton3 is this group's scoring option; Losowanko moves radio buttons but never
            ' renames them, so the right answer follows the control wherever it lands.
            RadioButton3.BackColor() = Color.LightGreen
            iloscPytan += 1
            rezultat += 5
            Ostatni()

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GroupBox2.Enabled() = False
        ' Two-option question: RadioButton6 scores, RadioButton5 does not.
        If (RadioButton6.Checked = True) Then
            RadioButton6.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton5.Checked = True) Then
            RadioButton5.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GroupBox4.Enabled() = False
        ' RadioButton11 scores here; RadioButton12 and RadioButton10 are marked wrong.
        If (RadioButton11.Checked = True) Then
            RadioButton11.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton12.Checked = True) Then
            RadioButton12.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton10.Checked = True) Then
            RadioButton10.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GroupBox3.Enabled() = False
        ' RadioButton9 scores; RadioButton8 and RadioButton7 are wrong.
        If (RadioButton9.Checked = True) Then
            RadioButton9.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton8.Checked = True) Then
            RadioButton8.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton7.Checked = True) Then
            RadioButton7.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        GroupBox6.Enabled() = False
        ' Wrong option tested first here; RadioButton17 is the scoring choice.
        If (RadioButton18.Checked = True) Then
            RadioButton18.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton17.Checked = True) Then
            RadioButton17.BackColor() = Color.LightGreen
            iloscPytan += 1
            rezultat += 5
            Ostatni()

        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GroupBox5.Enabled() = False
        ' RadioButton15 scores; RadioButton14 and RadioButton13 are wrong.
        If (RadioButton15.Checked = True) Then
            RadioButton15.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton14.Checked = True) Then
            RadioButton14.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton13.Checked = True) Then
            RadioButton13.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        GroupBox8.Enabled() = False
        ' RadioButton24 scores; RadioButton23 and RadioButton22 are wrong.
        If (RadioButton24.Checked = True) Then
            RadioButton24.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton23.Checked = True) Then
            RadioButton23.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton22.Checked = True) Then
            RadioButton22.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        GroupBox9.Enabled() = False
        ' RadioButton25 scores; RadioButton26 and RadioButton27 are wrong.
        If (RadioButton25.Checked = True) Then
            RadioButton25.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton26.Checked = True) Then
            RadioButton26.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton27.Checked = True) Then
            RadioButton27.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        GroupBox12.Enabled() = False
        ' RadioButton35 scores; RadioButton34 and RadioButton36 are wrong.
        If (RadioButton35.Checked = True) Then
            RadioButton35.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton34.Checked = True) Then
            RadioButton34.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton36.Checked = True) Then
            RadioButton36.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        GroupBox10.Enabled() = False
        ' Two-option question: RadioButton30 scores, RadioButton29 does not.
        If (RadioButton30.Checked = True) Then
            RadioButton30.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton29.Checked = True) Then
            RadioButton29.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        GroupBox7.Enabled() = False
        ' RadioButton19 scores; RadioButton21 and RadioButton20 are wrong.
        If (RadioButton19.Checked = True) Then
            RadioButton19.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton21.Checked = True) Then
            RadioButton21.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton20.Checked = True) Then
            RadioButton20.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        GroupBox11.Enabled() = False
        ' Two-option question: RadioButton31 scores, RadioButton33 does not.
        If (RadioButton31.Checked = True) Then
            RadioButton31.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton33.Checked = True) Then
            RadioButton33.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        GroupBox14.Enabled() = False
        ' Two-option question: RadioButton40 scores, RadioButton42 does not.
        If (RadioButton40.Checked = True) Then
            RadioButton40.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton42.Checked = True) Then
            RadioButton42.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        GroupBox13.Enabled() = False
        ' Two-option question: RadioButton39 scores, RadioButton38 does not.
        If (RadioButton39.Checked = True) Then
            RadioButton39.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton38.Checked = True) Then
            RadioButton38.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        GroupBox16.Enabled() = False
        ' Two-option question: RadioButton47 scores, RadioButton48 does not.
        If (RadioButton47.Checked = True) Then
            RadioButton47.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton48.Checked = True) Then
            RadioButton48.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        GroupBox15.Enabled() = False
        ' RadioButton44 scores; RadioButton45 and RadioButton4 are wrong.
        If (RadioButton44.Checked = True) Then
            RadioButton44.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton45.Checked = True) Then
            RadioButton45.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton4.Checked = True) Then
            RadioButton4.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        GroupBox18.Enabled() = False
        ' RadioButton53 scores; RadioButton54 and RadioButton52 are wrong.
        If (RadioButton53.Checked = True) Then
            RadioButton53.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton54.Checked = True) Then
            RadioButton54.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton52.Checked = True) Then
            RadioButton52.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        GroupBox17.Enabled() = False
        ' RadioButton51 scores; RadioButton50 and RadioButton49 are wrong.
        If (RadioButton51.Checked = True) Then
            RadioButton51.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton50.Checked = True) Then
            RadioButton50.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton49.Checked = True) Then
            RadioButton49.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        GroupBox20.Enabled() = False
        ' Two-option question: RadioButton60 scores, RadioButton58 does not.
        If (RadioButton60.Checked = True) Then
            RadioButton60.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()


        ElseIf (RadioButton58.Checked = True) Then
            RadioButton58.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        GroupBox19.Enabled() = False
        ' Two-option question: RadioButton55 scores, RadioButton57 does not.
        If (RadioButton55.Checked = True) Then
            RadioButton55.BackColor() = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()

        ElseIf (RadioButton57.Checked = True) Then
            RadioButton57.BackColor() = Color.Tomato
            iloscPytan += 1
            Ostatni()

        End If
    End Sub

    '-------------------------------------------------------------------------------------------------------
    Private Sub Ostatni()
        ' Remaining count, e.g. after 7 counted answers the label shows 13 and after the last one
        ' it shows 0.
        Label23.Text = (20 - iloscPytan).ToString

        ' Equality rather than >= means the result form is shown once, on the call that brings the
        ' count to exactly 20.
        If iloscPytan = 20 Then
            ' A Form must stop being top-level before it can be added to another control's
            ' Controls collection; WinForms rejects adding a top-level control as a child.
            szybkosc_czytania_tydz3_pozzro.TopLevel = False
            Me.Controls.Add(szybkosc_czytania_tydz3_pozzro)
            ' Centres the child in this form. The / operator yields a Double, which VB rounds to
            ' an Integer for the Point, e.g. (800 - 301) / 2 = 249.5 becomes 250.
            szybkosc_czytania_tydz3_pozzro.Location = New Point((Me.Width - szybkosc_czytania_tydz3_pozzro.Width) / 2, (Me.Height - szybkosc_czytania_tydz3_pozzro.Height) / 2)
            szybkosc_czytania_tydz3_pozzro.Show()
            ' Raises the embedded form above the question panels that were already on this form.
            szybkosc_czytania_tydz3_pozzro.BringToFront()
        End If

    End Sub

    Private Sub szybkosc_czytania_pytania_do_tekstu_tydzien1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres Panel1 horizontally and keeps its designer Y position, e.g. a form 900 wide with
        ' a panel 700 wide puts it at X = 100.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel1.Location.Y)
        ' The shuffle runs once per load, so every opening of the form gives a fresh answer order.
        Losowanko()

    End Sub

    Private Sub PictureBox3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim wynik As DialogResult
        ' Asks for confirmation; only Yes closes anything, and No leaves the quiz state untouched.
        wynik = MessageBox.Show("Jeśli wyjdziesz ćwiczenie nie zostanie zaliczone.", "Uwaga !", MessageBoxButtons.YesNo)
        If wynik = Windows.Forms.DialogResult.Yes Then
            ' Closes Szybkosc_czytania_tydzien3 first, then this form, then calls
            ' Forma_podstawowa.odblokuj, in that order.
            Szybkosc_czytania_tydzien3.Close()
            Me.Close()
            Forma_podstawowa.odblokuj()
        End If
    End Sub

    Private Sub Losowanko()
        ' The three answer slots, stacked 25 pixels apart at the same X inside a group box; slot i
        ' gets the i-th placed radio button.
        Dim punkt1 As New Point(22, 88)
        Dim punkt2 As New Point(22, 113)
        Dim punkt3 As New Point(22, 138)
        Dim ListaPunktow As New List(Of Point)
        ListaPunktow.Add(punkt1)
        ListaPunktow.Add(punkt2)
        ListaPunktow.Add(punkt3)


        ' Late-bound walk over Panel2's children. GetType Is GetType matches the exact type only,
        ' so a control derived from GroupBox would be skipped.
        For Each z As Object In Panel2.Controls
            If z.GetType Is GetType(GroupBox) Then
                Dim ListaRadioButtonow As New List(Of RadioButton)
                ' Parallel to ListaRadioButtonow: entry k turns True once radio button k has been
                ' given a slot, so no button is placed twice.
                Dim ListaPowtorzeniaPoz As New List(Of Boolean)

                For Each z2 As Object In z.controls

                    If z2.GetType Is GetType(RadioButton) Then
                        ListaRadioButtonow.Add(z2)
                        ListaPowtorzeniaPoz.Add(False)
                    ElseIf z2.GetType Is GetType(Label) Then
                        ' The question label gets a fixed spot and size with AutoSize off, so long
                        ' text wraps inside a 349x64 area above the answer slots.
                        z2.location = New Point(15, 21)
                        z2.autosize = False
                        z2.size = New Size(349, 64)
                    End If
                    ' This check runs after each child is visited, so the shuffle happens as soon
                    ' as the third radio button has been collected.
                    If ListaRadioButtonow.Count > 2 Then
                        Dim i As Integer = 0
                        While i < 3
                            ' Next(0, 3) returns 0, 1 or 2. Draws of indices already placed are
                            ' rejected and redrawn. For example, draws 1, 1, 0, 2 put button 1 at
                            ' Y 88, skip the repeat, put button 0 at Y 113 and button 2 at Y 138.
                            Dim nr As Integer = rand.Next(0, 3)
                            If ListaPowtorzeniaPoz(nr) = False Then
                                ListaPowtorzeniaPoz(nr) = True
                                ListaRadioButtonow(nr).Location = ListaPunktow.Item(i)
                                i = i + 1
                            End If

                        End While
                        ' Whichever radio button came first in the group's Controls order starts
                        ' selected, so a three-option question always has an answer chosen before
                        ' its button is clicked.
                        ListaRadioButtonow(0).Checked = True
                        ListaRadioButtonow(1).Checked = False
                        ListaRadioButtonow(2).Checked = False

                    ElseIf ListaRadioButtonow.Count = 2 Then
                        ' Two-option groups are not shuffled: the buttons take the first two slots
                        ' in collection order, and their checked state is left as it was.
                        For i As Integer = 0 To ListaRadioButtonow.Count - 1
                            ListaRadioButtonow(i).Location = ListaPunktow(i)
                        Next
                    End If

                Next

            End If
        Next
    End Sub



End Class
