''' <summary>
''' Runs a timed reading drill in which each text fragment is drawn so that its first letter starts
''' under a marker (a dot, a random letter or a random number) drawn centred in Label1_nieRes.
''' Pressing start (PictureBox6) takes either a generated text or the one in mojtekst from
''' tachi_Class, splits it into fragments and sets Timer2's interval from the speed in Label10.
''' Timer1 then counts down 3-2-1 and hands over to Timer2. Timer2 draws one fragment per tick
''' through DrawString and the shared pozycjakropki until the list runs out, then opens the question
''' form. Progress history is read in Load and written back through Wykresy_postepu_Class when the
''' form exits.
''' </summary>
Public Class PzT_czytanieOdTylu
    Private zapamietywanie_liczb_Daty As New List(Of DateTime)
    ''' <summary>
    ''' The date of the best stored result, filled by na_loadzie in Load and passed back to
    ''' na_exicie on exit.
    ''' </summary>
    Private data_najwiekszaZBazy As DateTime                                            'słuzy do Najlepszego wyniku
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Public najwiecejPunktow As Integer
    Public kolorTla As Color = Color.Black
    Public kolorKropki As Color = Color.Red
    Public kolorTekstu As Color = Color.White
    Public listaTestowa As New List(Of Integer)
    Public _font As New Font("Arial", 26)
    Dim tachi_Class As New tachi_Class
    ''' <summary>
    ''' Index of the next fragment in tachi_Class.listaSlow that Timer2 will draw; set back to 0 at
    ''' every start and at the end of a run.
    ''' </summary>
    Dim licznik As Integer = 0
    ''' <summary>
    ''' Highest level loaded from history in Load; it sets the starting speed in Label10.
    ''' </summary>
    Dim poziommax As Integer = 0
    Public lewel As Integer
    Public _lewel As Integer
    Public wielkoscTekstu As Integer
    Public wielkoscKropki As Integer = 26
    Public interwal As Integer
    Public ListaSlow As New List(Of String)
    Public tekst As String
    Public iloscWyswietlanychSlow As Integer = 0
    ''' <summary>
    ''' Graphics over Label7_nieRes that fragments are drawn on; Timer2 disposes it and creates it
    ''' again on every tick before drawing.
    ''' </summary>
    Dim formGraphics As Graphics
    Dim Resizer As New Resizer
    Dim DzisiejszyNajlepszyWynik As Integer = 0
    Public mojtekst As String = ""
    Public calosc As String
    ''' <summary>
    ''' Countdown step for Timer1: 1 to 3 show "3", "2", "1", and 4 switches over to Timer2.
    ''' </summary>
    Dim licznik2 As Integer
    Dim kontroler As Boolean = False
    ''' <summary>
    ''' Brushes keep the colour they were made with, so the colour buttons build new ones after a
    ''' colour changes.
    ''' </summary>
    Dim myBrush As New SolidBrush(kolorTekstu)
    Dim myBrush2 As New SolidBrush(kolorKropki)
    ''' <summary>
    ''' Left X of the last marker drawn by DrawString; Timer2 starts the fragment's first letter at
    ''' this X, so DrawString must run before the fragment is measured.
    ''' </summary>
    Dim pozycjakropki As Integer
    Dim formGraphics2 As Graphics
    Dim rand As New Random
    ''' <summary>
    ''' Pool of 24 capital letters for the random-letter marker mode.
    ''' </summary>
    Dim listaLiter As New List(Of String)(New String() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "W", "U", "X", "Y", "Z"})
    ''' <summary>
    ''' Previous random digit in the 1-9 number mode, used to avoid showing the same digit twice in
    ''' a row.
    ''' </summary>
    Dim liczbachwilowa As Integer = 0
    ''' <summary>
    ''' Raises the speed by one per click, stopping at 2000; Label10.Text is converted to a number
    ''' implicitly for both the test and the addition.
    ''' </summary>
    Private Sub PictureBox4_Click_1(sender As Object, e As EventArgs) Handles PictureBox4.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If Label10.Text = 2000 Then
        Else
            Label10.Text = Label10.Text + 1
        End If
    End Sub
    ''' <summary>
    ''' Lowers the speed by one per click, stopping at 50, which together with the 2000 cap keeps
    ''' the Timer2 interval between 30 and 1200 ms.
    ''' </summary>
    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PictureBox2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If Label10.Text = 50 Then
        Else
            Label10.Text = Label10.Text - 1
        End If
    End Sub

    ''' <summary>
    ''' Stops both timers first so that no tick runs on a closing form, then saves progress under
    ''' the "PzT_cwiczenie6" key and refreshes the main menu before closing.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Timer1.Stop()
        Timer2.Stop()
        Wykresy_postepu_Class.na_exicie(najwiecejPunktow, data_najwiekszaZBazy, "PzT_cwiczenie6", lewel)
        Menu_glowne.Refresh_form_PzT()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Pauses the drill and shows the help form embedded inside this one; TopLevel must be False
    ''' before a form can be added to Controls. The form is centred from the two sizes.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        Timer1.Stop()
        Timer2.Stop()

        info_czytanieOdTylu.TopLevel = False
        Me.Controls.Add(info_czytanieOdTylu)
        info_czytanieOdTylu.Location = New Point((Me.Width - info_czytanieOdTylu.Width) / 2, (Me.Height - info_czytanieOdTylu.Height) / 2)
        info_czytanieOdTylu.Show()
        info_czytanieOdTylu.BringToFront()
    End Sub

    ''' <summary>
    ''' Sets the background colour. kolorTla is also what Timer2 and DrawString clear their drawing
    ''' surfaces with, so a change shows on the next tick.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ColorDialog1.Color = kolorTla
        Try
            With ColorDialog1
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    kolorTla = ColorDialog1.Color
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Panel3_nieRes.BackColor = kolorTla
    End Sub

    ''' <summary>
    ''' Any result other than Cancel is taken as a new font, which then drives all text measuring
    ''' and drawing in Timer2.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FontDialog1.Font = _font
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            _font = FontDialog1.Font

        End If
        Label7_nieRes.Visible = True
        Label7_nieRes.Font = _font
    End Sub

    ''' <summary>
    ''' Text colour: the preview label is updated and myBrush is rebuilt, because Timer2 draws with
    ''' the brush and not with kolorTekstu.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Label7_nieRes.Visible = True
        ColorDialog1.Color = kolorTekstu
        Try
            With ColorDialog1
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    kolorTekstu = ColorDialog1.Color
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Label7_nieRes.ForeColor = kolorTekstu
        myBrush = New SolidBrush(kolorTekstu)
    End Sub

    ''' <summary>
    ''' Marker colour: myBrush2 here colours the highlighted first letter in Timer2, while
    ''' DrawString makes its own local brush from kolorKropki.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ColorDialog1.Color = kolorKropki
        Try
            With ColorDialog1
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    kolorKropki = ColorDialog1.Color
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Label1_nieRes.ForeColor = kolorKropki
        myBrush2 = New SolidBrush(kolorKropki)
    End Sub
    ''' <summary>
    ''' Marker size in points; DrawString reads wielkoscKropki again on each tick, so a change
    ''' applies from the next marker.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown3.ValueChanged
        wielkoscKropki = Convert.ToInt32(Me.NumericUpDown3.Value)
        Label1_nieRes.Font = New Font("Microsoft Sans Serif", wielkoscKropki)
    End Sub
    Public Sub DrawString3()
    End Sub
    Private Sub PzT_czytanieOdTylu_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
    End Sub

    ''' <summary>
    ''' Fragment size passed to WybierzIpodzielTekst at the next start; it also sets how much
    ''' Label3's counter drops per tick.
    ''' </summary>
    Private Sub NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged
        iloscWyswietlanychSlow = Convert.ToInt32(Me.NumericUpDown4.Value)
    End Sub
    Private Sub PzT_czytanieOdTylu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Me.Width < 1100 Or Me.Height < 680 Then
            Dim proporcja As Double
            ' Scaling happens only below 1100x680. When both sides are short, the smaller ratio is
            ' used. Example: 1000x600 gives 0.882 over 0.909. The panels are then pinned back to
            ' the corners.
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    proporcja = (Me.Width / 1100)
                Else
                    proporcja = (Me.Height / 680)
                End If
            Else
                If Me.Width < 1100 Then
                    proporcja = (Me.Width / 1100)
                Else
                    proporcja = (Me.Height / 680)
                End If
            End If


            Me.Resizer.FindAllControls(Me)
            Me.Resizer.ResizeAllControlsproc(Me, proporcja, proporcja, False)
            Panel6.Location = New Point(Me.Width - Panel6.Width - 10, Panel6.Location.Y)
            Panel15.Location = New Point(10, Me.Height - 5 - Panel15.Height)
            Panel1.Location = New Point(13 + Panel15.Width, Panel15.Location.Y)
            Panel9.Location = New Point(Me.Width - Panel9.Width - 10, Panel15.Location.Y)

        End If

        ' Stretches the reading panel to fill the space between the bottom of Panel6 and the top
        ' of Panel15, with 6 px gaps, then centres it horizontally.
        Panel3_nieRes.Size = New Size(Panel3_nieRes.Width, Panel15.Location.Y - 6 - Panel6.Location.Y - Panel6.Height)
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, 6 + Panel6.Location.Y + Panel6.Height)
        ' DoEvents lets the new layout paint before Label7_nieRes is drawn on directly below.
        Application.DoEvents()

        ' Loads the history for this exercise: the dates, the best date and the highest level
        ' (poziommax) come back through the ByRef arguments.
        Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie6", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
        ' Today's best score is shown only when the best stored result is dated to the current
        ' session date held in Forma_podstawowa.data.
        If data_najwiekszaZBazy = Forma_podstawowa.data Then
            Wykresy_postepu_Class.Dodatkowo("PzT_cwiczenie6", DzisiejszyNajlepszyWynik)
            Label12.Text = DzisiejszyNajlepszyWynik.ToString
        End If

        ' Starting speed is poziommax + 30, with 150 as the floor: poziommax 200 gives 230, while
        ' poziommax 100 gives 150.
        If poziommax + 30 > 150 Then
            Label10.Text = poziommax + 30
        Else
            Label10.Text = 150
        End If
        formGraphics = Label7_nieRes.CreateGraphics()

        ' Draws a "Test" preview in the chosen font, its "T" in marker colour when CheckBox1 is
        ' set, with the text's bottom on the label's bottom edge.
        Dim test1 As Integer = TextRenderer.MeasureText("T", _font).Width
        Dim test2 As Integer = TextRenderer.MeasureText("est", _font).Width
        Dim y As Integer = TextRenderer.MeasureText("Test", _font).Height

        If CheckBox1.Checked = True Then
            formGraphics.DrawString("T", _font, myBrush2, New Point((Label7_nieRes.Width / 2) - ((test1 + test2) / 2), Label7_nieRes.Height - y))
        Else
            formGraphics.DrawString("T", _font, myBrush, New Point((Label7_nieRes.Width / 2) - ((test1 + test2) / 2), Label7_nieRes.Height - y))
        End If
        formGraphics.DrawString("est", _font, myBrush, New Point((Label7_nieRes.Width / 2) - ((test1 + test2) / 2) + (test1 / 2), Label7_nieRes.Height - y))
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\SwitchOn-SCOOB200-7374_hifi.wav")
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Starts a run: any running timers are stopped so a restart cannot overlap a run already in
    ''' progress.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Label1_nieRes.Text = ""
        Label7_nieRes.Text = ""

        Timer4.Stop()
        Timer1.Stop()
        Timer2.Stop()
        ' An empty mojtekst means a generated text. Otherwise the text list is replaced by
        ' mojtekst alone, so that exact text is split, and mojtekst is then cleared so that the
        ' next start goes back to generated text.
        If mojtekst = "" Then
            tachi_Class.generujTekst()
            tachi_Class.WybierzIpodzielTekst(iloscWyswietlanychSlow)

            _lewel = Label10.Text
            Label3.Text = tachi_Class.listaSlow.Count.ToString
            licznik = 0
            ' Interval is one fragment per minute divided by the speed: 150 gives floor(60000/150)
            ' = 400 ms, and 2000 gives 30 ms. The guard keeps the interval at no less than 1 ms.
            If Math.Floor(60000 / Label10.Text) < 1 Then
                Timer2.Interval = 1
            Else
                Timer2.Interval = Math.Floor(60000 / Label10.Text)

            End If
            licznik2 = 1


            ' Stores the whole chosen text in calosc before the run begins.
            calosc = tachi_Class.wybrany_tekst.ToString

            My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
            Timer1.Start()
        Else
            tachi_Class.listaTekstow.Clear()
            tachi_Class.listaTekstow.Add(mojtekst)
            tachi_Class.WybierzIpodzielTekst(iloscWyswietlanychSlow)

            _lewel = Label10.Text
            Label3.Text = tachi_Class.listaSlow.Count.ToString
            licznik = 0
            If Math.Floor(60000 / Label10.Text) < 1 Then
                Timer2.Interval = 1
            Else
                Timer2.Interval = Math.Floor(60000 / Label10.Text)

            End If
            licznik2 = 1


            calosc = tachi_Class.wybrany_tekst.ToString
            mojtekst = ""
            My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
            Timer1.Start()
        End If
    End Sub
    ''' <summary>
    ''' The four checks are separate Ifs, so the first tick runs through 3, 2 and 1 in one go, with
    ''' a 500 ms sleep after each. DoEvents repaints the label between sleeps, and the tick ends by
    ''' stopping Timer1 and starting Timer2, about 1.5 s later.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If licznik2 = 1 Then
            Label7_nieRes.Text = "3"
            licznik2 += 1
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            Application.DoEvents()
        End If
        If licznik2 = 2 Then
            Label7_nieRes.Text = "2"
            licznik2 += 1
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            Application.DoEvents()
        End If
        If licznik2 = 3 Then
            Label7_nieRes.Text = "1"
            licznik2 += 1
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            Application.DoEvents()
        End If
        If licznik2 = 4 Then
            Timer1.Stop()
            Timer2.Start()
        End If
    End Sub



    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The marker is drawn before the fragment, because the fragment is placed from the
        ' pozycjakropki value that DrawString sets.
        DrawString()

        ' Ends the run once licznik reaches the last index: the remaining fragments are appended
        ' to the label text instead of being drawn. An empty list also ends here, since 0 >= -1
        ' and the loop then runs no times.
        If licznik >= tachi_Class.listaSlow.Count - 1 Then
            For i = licznik To tachi_Class.listaSlow.Count - (1)
                Label7_nieRes.Text &= tachi_Class.listaSlow.Item(i).ToString & " "
            Next i
            Label3.Text = Label3.Text - (iloscWyswietlanychSlow * 2) 'odejmuje ilosc wyswietlanych słow
            licznik = 0
            Timer2.Stop()

            ' Opens the question form after the timer has stopped.
            test()
        Else

            ' A fragment may hold several words. Leading words of 1-3 characters are collected in
            ' pusteZnaki, and znak is rebuilt from the first longer word onward, so that word's
            ' first letter is the one aligned under the marker.
            Dim znak As String = RTrim(LTrim(tachi_Class.listaSlow.Item(licznik)))
            Dim test() As String = znak.Split(" ")
            Dim pusteZnaki As String = ""
            Dim kombinacja As Boolean = False
            Dim leftovers As String
            If test.Length > 1 Then

                ' If every word is 1-3 characters long, kombinacja stays True and the fragment is
                ' drawn centred instead of aligned. A single-word fragment skips this loop and is
                ' aligned.
                For x As Integer = 0 To test.Length - 1

                    If test(x).Length > 0 And test(x).Length <= 3 Then
                        pusteZnaki = pusteZnaki & test(x) & " "
                        kombinacja = True
                    Else
                        kombinacja = False
                        znak = ""
                        For i As Integer = x To test.Length - 1

                            znak = znak & test(i) & " "
                        Next
                        Exit For
                    End If
                Next
            End If


            ' Aligned case: leftovers holds the short leading words, and the loop below adds any
            ' leading punctuation to it.
            If kombinacja = False Then
                leftovers = pusteZnaki & ""
                If znak.Substring(0, 1) = "-" Or znak.Substring(0, 1) = "(" Or znak.Substring(0, 1) = "_" Or znak.Substring(0, 1) = "/" Or znak.Substring(0, 1) = "." Or znak.Substring(0, 1) = "," Or znak.Substring(0, 1) = "\" Or znak.Substring(0, 1) = "?" Or znak.Substring(0, 1) = "'" Or znak.Substring(0, 1) = "{" Or znak.Substring(0, 1) = ")" Or znak.Substring(0, 1) = "!" Or znak.Substring(0, 1) = "@" Or znak.Substring(0, 1) = "#" Or znak.Substring(0, 1) = "$" Or znak.Substring(0, 1) = "%" Or znak.Substring(0, 1) = "^" Or znak.Substring(0, 1) = "&" Or znak.Substring(0, 1) = "*" Or znak.Substring(0, 1) = "+" Or znak.Substring(0, 1) = "=" Or znak.Substring(0, 1) = "[" Or znak.Substring(0, 1) = ";" Or znak.Substring(0, 1) = ":" Or znak.Substring(0, 1) = "|" Or znak.Substring(0, 1) = "<" Or znak.Substring(0, 1) = "„" Or znak.Substring(0, 1) = """" Then

                    ' Moves leading spaces and punctuation from znak into leftovers one at a time,
                    ' stopping at the first other character. At least one character always stays
                    ' in znak, so "((" keeps one "(".
                    While znak.Length <> 1
                        If znak.Substring(0, 1) = " " Or znak.Substring(0, 1) = "-" Or znak.Substring(0, 1) = "(" Or znak.Substring(0, 1) = "_" Or znak.Substring(0, 1) = "/" Or znak.Substring(0, 1) = "." Or znak.Substring(0, 1) = "," Or znak.Substring(0, 1) = "\" Or znak.Substring(0, 1) = "?" Or znak.Substring(0, 1) = "'" Or znak.Substring(0, 1) = "{" Or znak.Substring(0, 1) = ")" Or znak.Substring(0, 1) = "!" Or znak.Substring(0, 1) = "@" Or znak.Substring(0, 1) = "#" Or znak.Substring(0, 1) = "$" Or znak.Substring(0, 1) = "%" Or znak.Substring(0, 1) = "^" Or znak.Substring(0, 1) = "&" Or znak.Substring(0, 1) = "*" Or znak.Substring(0, 1) = "+" Or znak.Substring(0, 1) = "=" Or znak.Substring(0, 1) = "[" Or znak.Substring(0, 1) = ";" Or znak.Substring(0, 1) = ":" Or znak.Substring(0, 1) = "|" Or znak.Substring(0, 1) = "<" Or znak.Substring(0, 1) = "„" Or znak.Substring(0, 1) = """" Then
                            leftovers &= znak.Substring(0, 1)
                            znak = znak.Substring(1, znak.Length - 1)
                        Else : Exit While
                        End If
                    End While
                Else
                End If
                ' With nothing before the word, only the word is drawn.
                If leftovers = "" Then
                    formGraphics.Clear(kolorTla)
                    formGraphics.Dispose()
                    formGraphics = Label7_nieRes.CreateGraphics()
                    ' The first letter starts at the marker's X. The rest is placed at marker X +
                    ' full width - rest width, so the two parts line up with how the whole word
                    ' measures.
                    Dim test1 As Integer = TextRenderer.MeasureText(znak.Substring(0, 1), _font).Width
                    Dim test2 As Integer = TextRenderer.MeasureText(znak.Substring(1, znak.Length - 1), _font).Width
                    ' Y is the label height minus the text height, which puts the text on the
                    ' bottom edge.
                    Dim y As Integer = TextRenderer.MeasureText(licznik.ToString & "est", _font).Height
                    Dim s3 As Integer = TextRenderer.MeasureText(znak, _font).Width
                    If CheckBox1.Checked = True Then
                        formGraphics.DrawString(znak.Substring(0, 1).ToString, _font, myBrush2, New Point(pozycjakropki, Label7_nieRes.Height - y))
                        formGraphics.DrawString(znak.Substring(1, znak.Length - 1).ToString, _font, myBrush, New Point(CInt(pozycjakropki + s3) - test2, Label7_nieRes.Height - y))
                    Else
                        formGraphics.DrawString(znak.ToString, _font, myBrush, New Point(pozycjakropki, Label7_nieRes.Height - y))
                    End If

                    ' Label3's counter drops by 1 per fragment when the fragment size is 0, and by
                    ' twice the fragment size otherwise.
                    licznik += 1
                    If iloscWyswietlanychSlow = 0 Then
                        Label3.Text -= 1
                    Else
                        Label3.Text = Label3.Text - (iloscWyswietlanychSlow * 2) 'odejmuje ilosc wyswietlanych słow
                    End If
                Else
                    formGraphics.Clear(kolorTla)
                    formGraphics.Dispose()
                    formGraphics = Label7_nieRes.CreateGraphics()
                    Dim test1 As Integer = TextRenderer.MeasureText(znak.Substring(0, 1), _font).Width
                    Dim test2 As Integer = TextRenderer.MeasureText(znak.Substring(1, znak.Length - 1), _font).Width
                    Dim y As Integer = TextRenderer.MeasureText(licznik.ToString & "est", _font).Height
                    ' s3 - s4 is the width that leftovers adds in front of znak, so leftovers is
                    ' drawn ending where znak starts: with s3 = 120 and s4 = 100 it begins 20 px
                    ' left of the marker.
                    Dim s3 As Integer = TextRenderer.MeasureText(leftovers & znak, _font).Width
                    Dim s4 As Integer = TextRenderer.MeasureText(znak, _font).Width
                    Dim s5 As Integer = TextRenderer.MeasureText(leftovers.Substring(0, leftovers.Length - 1), _font).Width

                    If CheckBox1.Checked = True Then
                        formGraphics.DrawString(znak.Substring(0, 1).ToString, _font, myBrush2, New Point(pozycjakropki, Label7_nieRes.Height - y))
                        formGraphics.DrawString(znak.Substring(1, znak.Length - 1).ToString, _font, myBrush, New Point(CInt(pozycjakropki + s4) - test2, Label7_nieRes.Height - y))
                        formGraphics.DrawString(leftovers.ToString, _font, myBrush, New Point(CInt(pozycjakropki) - CInt(s3 - s4), Label7_nieRes.Height - y))
                    Else
                        formGraphics.DrawString(znak.ToString, _font, myBrush, New Point(pozycjakropki, Label7_nieRes.Height - y))
                        formGraphics.DrawString(leftovers.ToString, _font, myBrush, New Point(CInt(pozycjakropki) - CInt(s3 - s4), Label7_nieRes.Height - y))
                    End If


                    licznik += 1
                    If iloscWyswietlanychSlow = 0 Then
                        Label3.Text -= 1
                    Else
                        Label3.Text = Label3.Text - (iloscWyswietlanychSlow * 2) 'odejmuje ilosc wyswietlanych słow
                    End If
                End If
            Else
                ' All-short-words case: the whole fragment is centred in the label, with no link
                ' to the marker.
                formGraphics.Clear(kolorTla)
                formGraphics.Dispose()
                formGraphics = Label7_nieRes.CreateGraphics()

                Dim y As Integer = TextRenderer.MeasureText(licznik.ToString & "est", _font).Height
                Dim s3 As Integer = TextRenderer.MeasureText(znak, _font).Width
                formGraphics.DrawString(znak.ToString, _font, myBrush, New Point(CInt(Label7_nieRes.Width - s3) / 2, Label7_nieRes.Height - y))
                licznik += 1
                If iloscWyswietlanychSlow = 0 Then
                    Label3.Text -= 1
                Else
                    Label3.Text = Label3.Text - (iloscWyswietlanychSlow * 2) 'odejmuje ilosc wyswietlanych słow
                End If
            End If


        End If
    End Sub

    Private Sub Tahistoskop_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

    End Sub
    ''' <summary>
    ''' Draws the marker centred horizontally in Label1_nieRes and records its left edge in
    ''' pozycjakropki for Timer2. Letter and number modes clear the surface first, since each new
    ''' symbol differs; the dot mode only redraws the same glyph over itself.
    ''' </summary>
    Public Sub DrawString()
        formGraphics2 = Label1_nieRes.CreateGraphics()
        Dim Znak As String

        If RadioButton1.Checked = True Then
            Znak = "•"
        ElseIf RadioButton2.Checked = True Then
            formGraphics2.Clear(kolorTla)
            ' Random.Next's upper bound is exclusive, so any of the 24 letters can come up.
            Znak = listaLiter(rand.Next(0, listaLiter.Count)).ToString

        Else
            formGraphics2.Clear(kolorTla)
            Dim aa As Integer
            ' CheckBox2 gives digits 1-9. A repeat of the last digit is shown as 0 and resets the
            ' memory, so the same digit never shows twice in a row; otherwise the range is 0-99.
            If CheckBox2.Checked = True Then
                aa = rand.Next(1, 10)
                If aa = liczbachwilowa Then
                    aa = 0
                    liczbachwilowa = 0
                Else
                    liczbachwilowa = aa
                End If
            Else
                aa = rand.Next(0, 100)
            End If

            Znak = aa.ToString
        End If

        Dim myFont As New Font("Microsoft Sans Serif", wielkoscKropki)
        Dim myBrush2 As New SolidBrush(kolorKropki)
        Dim x As Single = Label1_nieRes.Width / 2
        ' Top offset grows with marker size: 26 pt gives 5 + floor(26/8) = 8 px.
        Dim y As Single = 5 + Math.Floor(wielkoscKropki / 8)
        Dim stringFormat As New StringFormat()
        Dim tt As Integer = TextRenderer.MeasureText(Znak, myFont).Width
        formGraphics2.DrawString(Znak, myFont, myBrush2, (x - (tt) / 2), y, stringFormat)
        ' The left edge of the centred marker: a 400 px label and a 20 px symbol give 190.
        pozycjakropki = (Label1_nieRes.Width / 2) - (tt / 2)
        myFont.Dispose()
        myBrush2.Dispose()
        formGraphics2.Dispose()



    End Sub
    ''' <summary>
    ''' Locks the exercise panels so that nothing can be started while the question form, embedded
    ''' and centred, is open.
    ''' </summary>
    Private Sub test()
        Panel3_nieRes.Enabled = False
        Panel12.Enabled = False
        Panel6.Enabled = False
        Panel15.Enabled = False

        Pytanie_do_cwiczenia_tachi.TopLevel = False
        Me.Controls.Add(Pytanie_do_cwiczenia_tachi)
        Pytanie_do_cwiczenia_tachi.Location = New Point((Me.Width - Pytanie_do_cwiczenia_tachi.Width) / 2, (Me.Height - Pytanie_do_cwiczenia_tachi.Height) / 2)
        Pytanie_do_cwiczenia_tachi.Show()
        Pytanie_do_cwiczenia_tachi.BringToFront()
    End Sub
    ''' <summary>
    ''' Opens the level-entry form as an embedded, centred child and preloads its NumericUpDown1
    ''' with the current speed.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        OdTyly_wprowadzpoziom.TopLevel = False
        Me.Controls.Add(OdTyly_wprowadzpoziom)
        OdTyly_wprowadzpoziom.Location = New Point((Me.Width - OdTyly_wprowadzpoziom.Width) / 2, (Me.Height - OdTyly_wprowadzpoziom.Height) / 2)
        OdTyly_wprowadzpoziom.Show()
        OdTyly_wprowadzpoziom.BringToFront()

        OdTyly_wprowadzpoziom.NumericUpDown1.Value = Label10.Text
    End Sub

    ''' <summary>
    ''' These three handlers only change the preview symbol; DrawString reads the radio buttons
    ''' itself on each tick.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Label1_nieRes.Text = "•"
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Label1_nieRes.Text = "A"
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Label1_nieRes.Text = "1"
    End Sub

    ''' <summary>
    ''' Opens the text-selection form and hides Forma_podstawowa.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Tachistoskop_wybieranie_tekstu.Show()
        Forma_podstawowa.Hide()
    End Sub
End Class
