' Runs a 20-question multiple-choice quiz on a form and shows a result panel once every question
' has been answered. On load, Losowanko lays out each question's label and shuffles its answer
' radio buttons among three fixed positions. Each ButtonN_Click handler locks its GroupBoxN,
' colours the chosen option green (correct, worth 5 points in rezultat) or tomato (wrong), counts
' the answer in iloscPytan and calls Ostatni. Ostatni updates the remaining-question counter and,
' at the twentieth answer, embeds szybkosc_czytania_tydz5_pozzro inside this form.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class szybkosc_czytania_pytania_do_tekstu_tydzien5
    ''' <summary>
    ''' Number of questions answered so far; Ostatni compares it with 20, and 20 handlers each add
    ''' 1.
    ''' </summary>
    Private iloscPytan As Integer = 0
    ''' <summary>
    ''' Score, raised by 5 for each correct answer, so twenty correct answers give 100.
    ''' </summary>
    Public rezultat As Integer = 0
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class

    ''' <summary>
    ''' One shared generator for all shuffles in Losowanko, so each group gets a fresh draw from the
    ''' same sequence.
    ''' </summary>
    Private rand As New Random()

    ''' <summary>
    ''' Every answer handler follows this pattern: only one branch scores (here RadioButton3), the
    ''' others are wrong answers; all branches count the question and call Ostatni.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Disabling the GroupBox disables its radio buttons, so the shown choice and colour stay
        ' fixed after grading.
        GroupBox1.Enabled = False
        ' This group has three options, so Losowanko has already checked one of them and one
        ' branch here will run.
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
    ''' A two-option question: Losowanko checks no option for these, and here RadioButton6 is the
    ''' scoring one.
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
    ''' The scoring option is the second branch here (RadioButton17), so the order of branches says
    ''' nothing about which answer is correct.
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
    ''' Two-option question; RadioButton30 is the scoring answer.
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
        End If
    End Sub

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
        ElseIf RadioButton16.Checked = True Then
            RadioButton16.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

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
    ''' Called after each graded answer; it shows how many questions remain and opens the result
    ''' form at the twentieth answer.
    ''' </summary>
    Private Sub Ostatni()
        ' Example: after 7 answers the label reads 13; after the last one it reads 0.
        Label23.Text = (20 - iloscPytan).ToString
        ' Equality with 20 matches the 20 answer handlers, each of which is counted once because
        ' its group is disabled afterwards.
        If iloscPytan = 20 Then
            ' A Form must stop being top-level before Controls.Add will accept it as a child
            ' control; otherwise the add throws.
            szybkosc_czytania_tydz5_pozzro.TopLevel = False
            Me.Controls.Add(szybkosc_czytania_tydz5_pozzro)
            ' Centres the embedded form: with this form 800 wide and the child 400 wide, X = (800
            ' - 400) / 2 = 200; Y is found the same way from the heights.
            szybkosc_czytania_tydz5_pozzro.Location = New Point((Me.Width - szybkosc_czytania_tydz5_pozzro.Width) / 2,
                     (Me.Height - szybkosc_czytania_tydz5_pozzro.Height) / 2)
            szybkosc_czytania_tydz5_pozzro.Show()
            ' Puts the result form above the quiz panels that already fill this form.
            szybkosc_czytania_tydz5_pozzro.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Centres Panel1 horizontally and keeps its vertical position, then shuffles the answers
    ''' before the user sees them.
    ''' </summary>
    Private Sub szybkosc_czytania_pytania_do_tekstu_tydzien1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Example: form width 900 and panel width 500 give X = 200.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, Panel1.Location.Y)
        Losowanko()
    End Sub

    ''' <summary>
    ''' Asks for confirmation (the message warns the exercise will not count) before leaving.
    ''' </summary>
    Private Sub PictureBox3_Click_1(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        Dim dialog = MessageBox.Show("Jeśli wyjdziesz ćwiczenie nie zostanie zaliczone.", "Uwaga !", MessageBoxButtons.YesNo)
        If dialog = DialogResult.Yes Then
            ' Closes the related Szybkosc_czytania_tydzien5 form and this form, then calls
            ' odblokuj on Forma_podstawowa; the call runs only on Yes.
            Szybkosc_czytania_tydzien5.Close()
            Me.Close()
            Forma_podstawowa.odblokuj()
        End If
    End Sub

    ''' <summary>
    ''' Lays out every question GroupBox in Panel2: moves its label to a fixed box and puts its
    ''' radio buttons in the fixed positions, shuffled when there are three.
    ''' </summary>
    Private Sub Losowanko()
        ' Three answer slots at X 22, spaced 25 pixels apart vertically, starting below the label
        ' area that ends at Y 85.
        Dim locations As New List(Of Point)
        Dim punkt1 As New Point(22, 88)
        Dim punkt2 As New Point(22, 113)
        Dim punkt3 As New Point(22, 138)
        locations.Add(punkt1)
        locations.Add(punkt2)
        locations.Add(punkt3)

        ' v and w are typed Object, so the property and method calls below are resolved by late
        ' binding at run time.
        For Each v In Panel2.Controls
            If v.GetType Is GetType(GroupBox) Then
                Dim list As New List(Of RadioButton)
                ' Parallel to list: entry i becomes True once list(i) has been given a slot, so no
                ' button is placed twice.
                Dim czyLosowany As New List(Of Boolean)
                For Each w In v.controls
                    If w.gettype is gettype(radiobutton) then
                        list.add(w)
                        czyLosowany.add(false)
                    elseif w.gettype is gettype(label) then
                        ' Gives every question label the same position and a fixed 349 x 64 area,
                        ' with AutoSize off so long text wraps inside it.
                        w.location = new point(15, 21)
                        w.autosize = false
                        w.size = new size(349, 64)
                    End If
                    ' This check sits inside the loop over the group's controls, so it is
                    ' evaluated after each control is read, not once per group.
                    If list.Count > 2 Then
                        ' Rejection sampling: slot j takes a random button not yet placed.
                        ' Example: draws 2, 2, 0, 1 put button 2 in slot 0 (Y 88), reject the
                        ' repeat 2, then put button 0 in slot 1 (Y 113) and button 1 in slot 2 (Y
                        ' 138).
                        For j As Integer = 0 To 2 Step 1
                            Dim liczba As Integer = rand.Next(0, 3)
                            If czyLosowany(liczba) = False Then
                                czyLosowany(liczba) = True
                                list(liczba).Location = locations(j)
                            Else
                                ' Lowering j makes the For loop try the same slot again on the
                                ' next pass, so the loop ends only after all three buttons are
                                ' placed.
                                j = j - 1
                            End If
                        Next
                        ' Pre-selects the first button in the collection order, not the one shown
                        ' on top, so a three-option question always has a selection when its
                        ' button is clicked.
                        list(0).Checked = True
                        list(1).Checked = False
                        list(2).Checked = False
                    ElseIf list.Count = 2 Then
                        For k As Integer = 0 To list.Count - 1 Step 1
                            list(k).location = locations(k)
                        Next
                    End If
                Next
            End If
        Next
    End Sub
End Class
