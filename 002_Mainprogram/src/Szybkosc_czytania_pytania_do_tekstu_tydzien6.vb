''' <summary>
''' Runs a twenty-question multiple-choice quiz on a form, scores the answers and shows a summary
''' form once every question has been answered. On load, Losowanko shuffles the answer options
''' inside each GroupBox of Panel2 into fixed slots and resizes the question labels. Each question's
''' button locks its GroupBox and colours the chosen option green if it is the hard-coded correct
''' one, red otherwise. A correct answer adds 5 points to rezultat, and every answer is counted in
''' iloscPytan. Each handler then calls Ostatni, which updates the remaining-question counter and,
''' on the twentieth answer, embeds and centres the summary form.
''' </summary>
Public Class szybkosc_czytania_pytania_do_tekstu_tydzien6

    ''' <summary>
    ''' Number of questions answered so far; Ostatni compares it against 20, so each of the twenty
    ''' handlers must add exactly 1 per answered question.
    ''' </summary>
    Dim iloscPytan As Integer = 0
    ''' <summary>
    ''' Running score, public so other forms can read it; with 5 points per correct answer over
    ''' twenty questions it ranges from 0 to 100.
    ''' </summary>
    Public rezultat As Integer = 0
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    ''' <summary>
    ''' One shared generator, used only by Losowanko to shuffle answer positions when the form
    ''' loads.
    ''' </summary>
    Dim rand As New Random

    ''' <summary>
    ''' Every answer handler follows this pattern: disable the group so it cannot be answered twice,
    ''' mark the checked option, count it, score it if correct, then call Ostatni. Here the correct
    ''' option is RadioButton3, the third branch.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Disabling the group before scoring keeps a second click from counting the same question
        ' again.
        GroupBox1.Enabled = False
        If RadioButton1.Checked Then
            RadioButton1.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton2.Checked Then
            RadioButton2.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton3.Checked = True Then
            RadioButton3.BackColor = Color.LightGreen
            iloscPytan += 1
            ' Only the correct branch adds points, so the colour and the score must be changed
            ' together when the answer key for a question is edited.
            rezultat += 5
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' Two-option question; RadioButton6 is the one that scores.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GroupBox2.Enabled = False
        If RadioButton6.Checked Then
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
    ''' The correct option is tested first here (RadioButton11). Branch order does not matter,
    ''' because only one RadioButton in a group can be checked at a time.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GroupBox4.Enabled = False
        If RadioButton11.Checked Then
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

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        GroupBox3.Enabled = False
        If RadioButton9.Checked Then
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
    ''' In this group the scoring option is RadioButton17, the second branch, not the first as in
    ''' most handlers.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        GroupBox6.Enabled = False
        If RadioButton18.Checked Then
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

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        GroupBox5.Enabled = False
        If RadioButton15.Checked Then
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

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        GroupBox8.Enabled = False
        If RadioButton24.Checked Then
            RadioButton24.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton22.Checked = True Then
            RadioButton22.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        GroupBox9.Enabled = False
        If RadioButton25.Checked Then
            RadioButton25.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton27.Checked = True Then
            RadioButton27.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    ''' <summary>
    ''' The correct answer is RadioButton35. Options are matched by control, not by screen position,
    ''' so the shuffle in Losowanko does not affect scoring.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        GroupBox12.Enabled = False
        If RadioButton35.Checked Then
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

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        GroupBox10.Enabled = False
        If RadioButton30.Checked Then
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

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        GroupBox7.Enabled = False
        If RadioButton19.Checked Then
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

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        GroupBox11.Enabled = False
        If RadioButton31.Checked Then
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

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        GroupBox14.Enabled = False
        If RadioButton40.Checked Then
            RadioButton40.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton42.Checked = True Then
            RadioButton42.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton32.Checked = True Then
            RadioButton32.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        GroupBox13.Enabled = False
        If RadioButton39.Checked Then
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
    ''' The options of one question are not numbered consecutively (RadioButton47, 48 and 28). The
    ''' answer key follows the controls inside GroupBox16, whatever their numbers.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        GroupBox16.Enabled = False
        If RadioButton47.Checked Then
            RadioButton47.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton48.Checked = True Then
            RadioButton48.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton28.Checked = True Then
            RadioButton28.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        GroupBox15.Enabled = False
        If RadioButton44.Checked Then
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

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        GroupBox18.Enabled = False
        If RadioButton53.Checked Then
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

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        GroupBox17.Enabled = False
        If RadioButton51.Checked Then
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
    ''' Twentieth handler, and the last one that can bring iloscPytan to 20.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        GroupBox20.Enabled = False
        If RadioButton60.Checked Then
            RadioButton60.BackColor = Color.LightGreen
            rezultat += 5
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton58.Checked = True Then
            RadioButton58.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        ElseIf RadioButton16.Checked = True Then
            RadioButton16.BackColor = Color.Tomato
            iloscPytan += 1
            Ostatni()
        End If
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        GroupBox19.Enabled = False
        If RadioButton55.Checked Then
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
    ''' Called after every answer; it is the only place that detects the end of the quiz.
    ''' </summary>
    Private Sub Ostatni()
        ' Shows how many questions are left, e.g. after 3 answers the label reads "17".
        Label23.Text = (20 - iloscPytan).ToString
        ' Uses an exact comparison, so the summary appears only on the answer that makes the count
        ' exactly 20.
        If iloscPytan = 20 Then
            ' A Form must stop being top-level before WinForms lets it be added to another
            ' control's Controls collection; otherwise Add throws.
            szybkosc_czytania_tydz6_pozzro.TopLevel = False
            Me.Controls.Add(szybkosc_czytania_tydz6_pozzro)
            ' Centres the embedded form, e.g. a 900x700 host and a 500x300 child give (200, 200).
            ' CInt rounds half-values to even.
            szybkosc_czytania_tydz6_pozzro.Location = New Point(CInt((Me.Width - szybkosc_czytania_tydz6_pozzro.Width) / 2), CInt((Me.Height - szybkosc_czytania_tydz6_pozzro.Height) / 2))
            szybkosc_czytania_tydz6_pozzro.Show()
            ' Brings the summary form above the question panels that share this form's Controls.
            szybkosc_czytania_tydz6_pozzro.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Handles this form's Load event, so the layout and shuffle are done before the user sees any
    ''' question.
    ''' </summary>
    Private Sub szybkosc_czytania_pytania_do_tekstu_tydzien1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres Panel1 horizontally only and keeps its designer Y position.
        Panel1.Location = New Point(CInt((Me.Width - Panel1.Width) / 2), Panel1.Location.Y)
        Losowanko()
    End Sub

    ''' <summary>
    ''' Exit icon; leaving is allowed only after the user confirms with Yes.
    ''' </summary>
    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Dim r As DialogResult
        ' The warning says the exercise will not be counted as completed if the user leaves.
        r = MessageBox.Show("Jeśli wyjdziesz ćwiczenie nie zostanie zaliczone.", "Uwaga !", MessageBoxButtons.YesNo)
        If r = DialogResult.Yes Then
            ' Closes the parent exercise form as well as this one, so the user does not return to
            ' a half-finished exercise.
            Szybkosc_czytania_tydzien6.Close()
            Me.Close()
            Forma_podstawowa.odblokuj()
        End If
    End Sub

    ''' <summary>
    ''' Shuffles answer positions in every question group and gives each question label a fixed
    ''' position and size.
    ''' </summary>
    Private Sub Losowanko()

        ' Three fixed slots, 25 pixels apart vertically, where answer options are placed inside a
        ' group.
        Dim punktyPozycjiRadioButtonow As New List(Of Point)
        Dim pozycja_1 As New Point(22, 88)
        Dim pozycja_2 As New Point(22, 113)
        Dim pozycja_3 As New Point(22, 138)
        punktyPozycjiRadioButtonow.Add(pozycja_1)
        punktyPozycjiRadioButtonow.Add(pozycja_2)
        punktyPozycjiRadioButtonow.Add(pozycja_3)

        ' Only direct GroupBox children of Panel2 are processed; other controls in the panel are
        ' left as they are.
        For Each grupa As Object In Panel2.Controls
            If grupa.GetType Is GetType(GroupBox) Then

                Dim listaRadioButtonow As New List(Of RadioButton)
                ' Parallel to listaRadioButtonow: marks which options have already been given a
                ' slot during the shuffle.
                Dim listaBoolPomocnicza As New List(Of Boolean)

                ' grupa is typed as Object, so .controls, .location and the rest are late-bound
                ' and need Option Strict Off.
                For Each podpunkt As Object In grupa.controls
                    If podpunkt.GetType Is GetType(RadioButton) Then
                        listaRadioButtonow.Add(podpunkt)
                        listaBoolPomocnicza.Add(False)
                    ElseIf podpunkt.GetType Is GetType(Label) Then
                        ' Fixes every question label at the top of its group with a size that does
                        ' not depend on its text. Without AutoSize off, the size set next would be
                        ' recalculated from the text.
                        podpunkt.location = New Point(15, 21)
                        podpunkt.autosize = False
                        podpunkt.size = New Size(349, 64)
                    End If

                    ' This check runs inside the child loop, so a group is shuffled as soon as its
                    ' third RadioButton has been collected. Only indexes 0 to 2 are ever shuffled.
                    If listaRadioButtonow.Count > 2 Then
                        Dim i = 0
                        ' i is the next free slot. Each pass picks a random option index and takes
                        ' it only if that option has not been placed yet, so the three options end
                        ' up in a random order.
                        While i < 3
                            ' Random.Next(0, 3) returns 0, 1 or 2. For example, draws 2, 2, 0, 1
                            ' put option 2 at y=88, skip the repeated 2, put option 0 at y=113 and
                            ' option 1 at y=138.
                            Dim gdzieObecnie = rand.Next(0, 3)
                            If listaBoolPomocnicza(gdzieObecnie) = True Then
                                'jakkolwiek jest zajete, szukamy niezajetego miejsca
                            Else
                                listaBoolPomocnicza(gdzieObecnie) = True
                                listaRadioButtonow(gdzieObecnie).Location = punktyPozycjiRadioButtonow(i)
                                i += 1
                            End If
                        End While
                        ' Pre-selects the first collected option, whatever slot it landed in, so a
                        ' three-option group always has an answer checked when its button is
                        ' pressed.
                        listaRadioButtonow(0).Checked = True
                        listaRadioButtonow(1).Checked = False
                        listaRadioButtonow(2).Checked = False
                    ElseIf listaRadioButtonow.Count = 2 Then
                        For i As Integer = 0 To listaRadioButtonow.Count - 1
                            listaRadioButtonow(i).Location = punktyPozycjiRadioButtonow(i)
                        Next
                    End If
                Next
            End If
        Next

    End Sub

End Class
