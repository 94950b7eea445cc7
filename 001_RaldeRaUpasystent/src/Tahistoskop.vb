''' <summary>
''' Shows a list of text entries one at a time, one entry per tick of Timer1. Each entry is drawn on
''' Panel7, and a mark is drawn in Label3 by DrawString. DrawString must run before an entry is
''' drawn, because it sets pozycjakropki, the x at which the entry's first letter (in myBrush2) is
''' placed. Text enters through Reorganizacja or by dropping a string on Panel7. Both paths
''' normalise the text, split it on spaces and fill listaSlowDotah, optionally gluing short tokens
''' onto the next longer one. The counter test walks that list, and the pace shown in Label2 is
''' written back to Form1.interwal.
''' </summary>
Public Class Tahistoskop
    ''' <summary>
    ''' Set while the left button is held on Label1; Label1_MouseMove then drags the window's top
    ''' edge.
    ''' </summary>
    Dim isInResizing As Boolean
    Private resizeborderThickness As Integer = 1
    ''' <summary>
    ''' Body-text brush (myBrush) and first-letter brush (myBrush2), built once from Form1's colours
    ''' when the form is constructed.
    ''' </summary>
    Dim myBrush As New SolidBrush(Form1.kolorTekstu)
    Dim myBrush2 As New SolidBrush(Form1.kolor1wszejLitery)
    ''' <summary>
    ''' Load points this at one of Form1's lists rather than copying it, so Clear and Add here act
    ''' on that Form1 list too.
    ''' </summary>
    Dim listaSlowDotah As New List(Of String)
    Dim formGraphics As System.Drawing.Graphics
    ''' <summary>
    ''' Index of the next entry to show; advanced after each drawn entry and reset to 0 whenever
    ''' text is reloaded or rewound.
    ''' </summary>
    Dim test As Integer = 0

    ''' <summary>
    ''' Written by DrawString as half of Label3's width minus the mark's width; Timer1_Tick draws
    ''' each word's first letter at this x.
    ''' </summary>
    Dim pozycjakropki As Integer
    Dim formGraphics2 As System.Drawing.Graphics
    ''' <summary>
    ''' Pool of 24 letters from which mode 1 of DrawString picks one uniformly at random.
    ''' </summary>
    Dim listaLiter As New List(Of String)({"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "W", "U", "X", "Y", "Z"})
    Dim rand As New Random()
    ''' <summary>
    ''' Last digit shown in mode 3, kept so the same digit is not shown twice in a row.
    ''' </summary>
    Dim liczbachwilowa As Integer = 0
    Private Sub Label1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            isInResizing = True
        End If
    End Sub

    Private Sub Label1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        isInResizing = False
    End Sub

    ''' <summary>
    ''' e.Y is relative to Label1, so dragging up gives a negative value. For example, e.Y = -10
    ''' adds 10 to Height and moves the top up 10, which keeps the bottom edge in place.
    ''' </summary>
    Private Sub Label1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If Not isInResizing Then Exit Sub
        Me.Height = Me.Height - e.Y
        Me.Location = New Point(Me.Location.X, Me.Location.Y + e.Y)
    End Sub

    Private Sub Tahistoskop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' A positive Form1.iloscSlow selects the grouped list, and otherwise the plain list is
        ' used.
        If Form1.iloscSlow > 0 Then
            listaSlowDotah = Form1.listaslow
        Else
            listaSlowDotah = Form1.listaslow2
        End If
        Timer1.Interval = Form1.interwal
        ' Label2 shows entries per minute as floor(60000 / interval in ms); for example, 250 ms
        ' gives 240.
        Label2.Text = Math.Floor(60000 / Timer1.Interval).ToString + " " + "SNM"

        Me.BackColor = Form1.kolorTla

        ' The window spans the working area's width and sits on its bottom edge: Y = working
        ' height - wysokoscTah.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        Me.Height = Form1.wysokoscTah
        Me.Location = New Point(0, Screen.PrimaryScreen.WorkingArea.Height - (Form1.wysokoscTah))
        ' Lets pending window messages run so the new size is laid out before Panel7 is measured
        ' and drawn on.
        Application.DoEvents()

        formGraphics = Panel7.CreateGraphics()

        Dim widthT As Integer
        Dim widthest As Integer

        ' Draws the sample "Test" centred in Panel7: the start x is the centre minus half the
        ' combined width of "T" and "est", and the text bottom sits on the panel's bottom edge.
        widthT = TextRenderer.MeasureText("T", Form1.PublicFont).Width
        widthest = TextRenderer.MeasureText("est", Form1.PublicFont).Width
        Dim height As Integer = TextRenderer.MeasureText("Test", Form1.PublicFont).Height
        ' Drawing goes through a Graphics from CreateGraphics, so nothing is retained; the next
        ' Clear or repaint of Panel7 removes it.
        formGraphics.DrawString("T", Form1.PublicFont, myBrush2, New Point(CInt((Panel7.Width / 2) - ((widthT + widthest) / 2)), Panel7.Height - height))
        formGraphics.DrawString("est", Form1.PublicFont, myBrush, New Point(CInt((Panel7.Width / 2) - ((widthT + widthest) / 2) + (widthT) / 2), Panel7.Height - height))

    End Sub

    ''' <summary>
    ''' Clears Panel7 and draws one message centred horizontally at its bottom in the body brush;
    ''' the reload paths use it for their prompt.
    ''' </summary>
    Private Sub zmientekst(ByVal teskst As String)


        ' Releases the previous Graphics before a new one replaces it in the shared field.
        If formGraphics IsNot Nothing Then formGraphics.Dispose()
        formGraphics = Panel7.CreateGraphics()
        formGraphics.Clear(Form1.kolorTla)

        Dim height As Integer = TextRenderer.MeasureText(teskst, Form1.PublicFont).Height
        Dim width As Integer = TextRenderer.MeasureText(teskst, Form1.PublicFont).Width
        formGraphics.DrawString(teskst, Form1.PublicFont, myBrush, New Point(CInt((Panel7.Width / 2) - (width) / 2), Panel7.Height - height))
    End Sub

    ''' <summary>
    ''' Panel5 closes the form, Panel1 starts playback and Panel2 pauses it; pausing keeps test, so
    ''' Play resumes at the same entry.
    ''' </summary>
    Private Sub Panel5_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5.Click
        Me.Close()
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        Timer1.Start()
    End Sub

    Private Sub Panel2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseClick
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' A repaint of the form redraws the mark and the "Test" sample, replacing whatever entry was
    ''' on Panel7.
    ''' </summary>
    Private Sub Tahistoskop_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        DrawString()

        If formGraphics IsNot Nothing Then formGraphics.Dispose()
        formGraphics = Panel7.CreateGraphics()

        Dim widthT As Integer
        Dim widthest As Integer

        widthT = TextRenderer.MeasureText("T", Form1.PublicFont).Width
        widthest = TextRenderer.MeasureText("est", Form1.PublicFont).Width
        Dim height As Integer = TextRenderer.MeasureText("Test", Form1.PublicFont).Height
        formGraphics.DrawString("T", Form1.PublicFont, myBrush2, New Point(CInt((Panel7.Width / 2) - ((widthT + widthest) / 2)), Panel7.Height - height))
        formGraphics.DrawString("est", Form1.PublicFont, myBrush, New Point(CInt((Panel7.Width / 2) - ((widthT + widthest) / 2) + (widthT) / 2), Panel7.Height - height))

    End Sub

    ''' <summary>
    ''' Left x of the most recently drawn entry, including any prefix drawn before the first letter.
    ''' </summary>
    Dim polozeniex As Integer
    ''' <summary>
    ''' Each tick redraws the mark first, so pozycjakropki is current, and then draws
    ''' listaSlowDotah(test). Ticks stop once test reaches Count, which means an empty list stops on
    ''' the first tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        DrawString()


        If (test >= listaSlowDotah.Count) Then
            Timer1.Stop()
        Else
            ' Entries may hold several space-separated tokens when Reorganizacja grouped short
            ' words.
            Dim newtext = RTrim(LTrim(listaSlowDotah.Item(test)))
            Dim newtextTab() As String = newtext.Split(" ")
            Dim stentext As String = ""
            Dim flaga2 As Boolean = False


            ' Leading tokens of 1 to 3 characters collect in stentext. At the first longer or
            ' empty token, newtext becomes the rest of the entry plus a trailing space. flaga2
            ' ends True only if every token was short. For example, "w tym domu" gives stentext "w
            ' tym ", newtext "domu " and flaga2 False, while "i w" leaves flaga2 True.
            If newtextTab.Length > 1 Then

                For h = 0 To newtextTab.Length - 1

                    If ((newtextTab(h).Length > 0) And (newtextTab(h).Length <= 3)) Then
                        stentext = stentext + (newtextTab(h)) + " "
                        flaga2 = True
                    Else
                        flaga2 = False
                        newtext = ""
                        For r = h To newtextTab.Length - 1
                            newtext = newtext + newtextTab(r) + " "

                        Next
                        Exit For
                    End If

                Next
            End If
            ' This path handles entries that end in a long word, or a single token. That word's
            ' first letter is pinned to pozycjakropki, and anything before it is drawn to the
            ' left.
            If Not flaga2 Then
                Dim preveX As String = "" & stentext

                ' When newtext starts with a listed punctuation mark, leading characters are moved
                ' into preveX. Spaces are moved as well once inside the loop, which stops at the
                ' first unlisted character. For example, "(dom" becomes preveX "(" and newtext
                ' "dom".
                If ((newtext.Substring(0, 1) = "-") Or (newtext.Substring(0, 1) = "(") Or (newtext.Substring(0, 1) = "_") Or (newtext.Substring(0, 1) = "/") Or (newtext.Substring(0, 1) = ".") Or (newtext.Substring(0, 1) = ",") Or (newtext.Substring(0, 1) = "\") Or (newtext.Substring(0, 1) = "?") Or (newtext.Substring(0, 1) = "'") Or (newtext.Substring(0, 1) = "{") Or (newtext.Substring(0, 1) = ")") Or (newtext.Substring(0, 1) = "!") Or (newtext.Substring(0, 1) = "@") Or (newtext.Substring(0, 1) = "#") Or (newtext.Substring(0, 1) = "$") Or (newtext.Substring(0, 1) = "%") Or (newtext.Substring(0, 1) = "^") Or (newtext.Substring(0, 1) = "&") Or (newtext.Substring(0, 1) = "*") Or (newtext.Substring(0, 1) = "+") Or (newtext.Substring(0, 1) = "=") Or (newtext.Substring(0, 1) = "[") Or (newtext.Substring(0, 1) = ";") Or (newtext.Substring(0, 1) = ":") Or (newtext.Substring(0, 1) = "|") Or (newtext.Substring(0, 1) = "<") Or (newtext.Substring(0, 1) = "„") Or (newtext.Substring(0, 1) = Chr(34))) Then
                    Do While True
                        ' Stops with one character left, so newtext is never emptied by this loop
                        ' and Substring(0, 1) below has a character.
                        If (newtext.Length <> 1) Then
                            If ((newtext.Substring(0, 1) = " ") Or (newtext.Substring(0, 1) = "-") Or (newtext.Substring(0, 1) = "(") Or (newtext.Substring(0, 1) = "_") Or (newtext.Substring(0, 1) = "/") Or (newtext.Substring(0, 1) = ".") Or (newtext.Substring(0, 1) = ",") Or (newtext.Substring(0, 1) = "\") Or (newtext.Substring(0, 1) = "?") Or (newtext.Substring(0, 1) = "'") Or (newtext.Substring(0, 1) = "{") Or (newtext.Substring(0, 1) = ")") Or (newtext.Substring(0, 1) = "!") Or (newtext.Substring(0, 1) = "@") Or (newtext.Substring(0, 1) = "#") Or (newtext.Substring(0, 1) = "$") Or (newtext.Substring(0, 1) = "%") Or (newtext.Substring(0, 1) = "^") Or (newtext.Substring(0, 1) = "&") Or (newtext.Substring(0, 1) = "*") Or (newtext.Substring(0, 1) = "+") Or (newtext.Substring(0, 1) = "=") Or (newtext.Substring(0, 1) = "[") Or (newtext.Substring(0, 1) = ";") Or (newtext.Substring(0, 1) = ":") Or (newtext.Substring(0, 1) = "|") Or (newtext.Substring(0, 1) = "<") Or (newtext.Substring(0, 1) = "„") Or (newtext.Substring(0, 1) = Chr(34))) Then
                                preveX = preveX & newtext.Substring(0, 1)
                                newtext = newtext.Substring(1, newtext.Length - 1)
                            Else
                                Exit Do
                            End If
                        Else
                            Exit Do
                        End If
                    Loop

                End If

                ' With no prefix, the first letter is drawn at pozycjakropki in myBrush2 and the
                ' rest of the word follows it.
                If preveX = "" Then
                    formGraphics.Clear(Form1.kolorTla)
                    formGraphics.Dispose()
                    formGraphics = Panel7.CreateGraphics()

                    Dim widthT As Integer
                    Dim widthest As Integer
                    widthT = TextRenderer.MeasureText(newtext.Substring(0, 1), Form1.PublicFont).Width
                    widthest = TextRenderer.MeasureText(newtext.Substring(1, newtext.Length - 1), Form1.PublicFont).Width

                    ' Only the height of this measurement is used; it places the text's bottom on
                    ' Panel7's bottom edge.
                    Dim height As Integer = TextRenderer.MeasureText(test.ToString + "est", Form1.PublicFont).Height
                    Dim widthTesxt As Integer = TextRenderer.MeasureText(newtext, Form1.PublicFont).Width
                    formGraphics.DrawString(newtext.Substring(0, 1).ToString, Form1.PublicFont, myBrush2, New Point(pozycjakropki, Panel7.Height - height))
                    ' The rest starts at pozycjakropki plus (whole width - rest width), so it
                    ' lines up after the first letter as TextRenderer measures it. For example, 80
                    ' - 68 puts it 12 px to the right.
                    formGraphics.DrawString(newtext.Substring(1, -1 + (newtext.Length)).ToString, Form1.PublicFont, myBrush, New Point(pozycjakropki + (widthTesxt - widthest), Panel7.Height - height))
                    test += 1
                    polozeniex = pozycjakropki + (widthTesxt - widthest)
                Else
                    formGraphics.Clear(Form1.kolorTla)
                    formGraphics.Dispose()
                    formGraphics = Panel7.CreateGraphics()

                    Dim widthT As Integer
                    Dim widthest As Integer
                    widthT = TextRenderer.MeasureText(newtext.Substring(0, 1), Form1.PublicFont).Width
                    widthest = TextRenderer.MeasureText(newtext.Substring(1, newtext.Length - 1), Form1.PublicFont).Width

                    Dim height As Integer = TextRenderer.MeasureText(test.ToString + "est", Form1.PublicFont).Height
                    Dim cosik As Integer = TextRenderer.MeasureText(preveX + newtext, Form1.PublicFont).Width
                    Dim widthTesxt As Integer = TextRenderer.MeasureText(newtext, Form1.PublicFont).Width
                    Dim widthpreveX As Integer = TextRenderer.MeasureText(preveX.Substring(0, preveX.Length - 1), Form1.PublicFont).Width
                    formGraphics.DrawString(newtext.Substring(0, 1).ToString, Form1.PublicFont, myBrush2, New Point(pozycjakropki, Panel7.Height - height))
                    formGraphics.DrawString(newtext.Substring(1, -1 + (newtext.Length)).ToString, Form1.PublicFont, myBrush, New Point(pozycjakropki + (widthTesxt - widthest), Panel7.Height - height))
                    formGraphics.DrawString((preveX).ToString, Form1.PublicFont, myBrush, New Point(pozycjakropki - (cosik - widthTesxt), Panel7.Height - height))
                    polozeniex = pozycjakropki - (cosik - widthTesxt)
                    test += 1
                End If
            Else
                formGraphics.Clear(Form1.kolorTla)
                formGraphics.Dispose()
                formGraphics = Panel7.CreateGraphics()
                Dim height As Integer = TextRenderer.MeasureText(test.ToString + "est", Form1.PublicFont).Height
                Dim widthTesxt As Integer = TextRenderer.MeasureText(newtext, Form1.PublicFont).Width
                ' x = (panel width - text width) / 2; for example, (800 - 120) / 2 = 340.
                formGraphics.DrawString(newtext.ToString, Form1.PublicFont, myBrush, New Point(CInt((Panel7.Width - (widthTesxt)) / 2), Panel7.Height - height))
                test += 1
                polozeniex = CInt((Panel7.Width - (widthTesxt)) / 2)
            End If

        End If


    End Sub

    ''' <summary>
    ''' Draws the mark in Label3 according to Form1.rodzajkropki and records pozycjakropki. The
    ''' modes are: 0 a bullet, 1 a random letter, 3 a non-repeating digit, 4 nothing, and any other
    ''' value a number from 0 to 99. The font, brush and Graphics are created and disposed on every
    ''' call.
    ''' </summary>
    Sub DrawString()

        formGraphics2 = Label3.CreateGraphics()
        Dim stringKropa As String
        If (Form1.rodzajkropki = 0) Then
            formGraphics2.Clear(Form1.kolorTla)
            stringKropa = "•"

        ElseIf (Form1.rodzajkropki = 1) Then
            formGraphics2.Clear(Form1.kolorTla)
            stringKropa = listaLiter.Item(rand.Next(0, listaLiter.Count)).ToString

        ElseIf (Form1.rodzajkropki = 4) Then
            formGraphics2.Clear(Form1.kolorTla)
            stringKropa = ""
        Else
            formGraphics2.Clear(Form1.kolorTla)
            Dim numer As Integer
            ' rand.Next(1, 10) yields 1 to 9. A repeat of the previous digit is shown as 0 and
            ' clears liczbachwilowa, so the next pick cannot be rejected. For example, 5 then 5
            ' shows 5 then 0.
            If (Form1.rodzajkropki = 3) Then
                numer = rand.Next(1, 10)
                If (numer = liczbachwilowa) Then
                    numer = 0
                    liczbachwilowa = 0
                Else
                    liczbachwilowa = numer
                End If
            Else
                ' rand.Next(0, 100) yields 0 to 99.
                numer = rand.Next(0, 100)
            End If
            stringKropa = numer.ToString
        End If
        Dim font = New Drawing.Font("Microsoft Sans Serif", Form1.wielkoscKropki)
        Dim brush = New SolidBrush(Form1.kolorKropki)
        Dim x As Single = Label3.Width / 2
        Dim y As Single
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        ' The bullet is drawn with vertical direction flags and a small top offset, while the
        ' other marks are offset by the full size. For example, size 24 gives y = 8 for the bullet
        ' and y = 29 for the others.
        If (Form1.rodzajkropki = 0) Then
            format.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
            y = 5 + Math.Floor(Form1.wielkoscKropki / 8)

        Else
            y = 5 + Math.Floor(Form1.wielkoscKropki)

        End If
        ' The mark is drawn at Label3's centre minus half its measured width.
        Dim widthLit As Integer = TextRenderer.MeasureText(stringKropa, font).Width
        If (Form1.rodzajkropki = 0) Then
            formGraphics2.DrawString(stringKropa, font, brush, x - (widthLit / 2), y, format)
        Else
            formGraphics2.DrawString(stringKropa, font, brush, x - (widthLit / 2), y, format)
        End If
        ' The result is rounded to Integer. For example, a Label3 width of 200 and a mark width of
        ' 20 gives 80, which is where Timer1_Tick puts each first letter.
        pozycjakropki = Label3.Width / 2 - (widthLit)
        font.Dispose()
        brush.Dispose()
        formGraphics2.Dispose()
    End Sub
    ''' <summary>
    ''' Stops playback, closes this form and brings the other windows forward.
    ''' </summary>
    Private Sub Panel8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel8.MouseClick
        Timer1.Stop()
        Me.Close()
        reader.Show()
        Form1.BringToFront()
    End Sub

    ''' <summary>
    ''' Saves the current height, which Load reads back as the window height and bottom offset next
    ''' time.
    ''' </summary>
    Private Sub Tahistoskop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.wysokoscTah = Me.Height
    End Sub

    ''' <summary>
    ''' Raises the rate by one entry per minute, capped at 60000. The new interval is floor(60000 /
    ''' rate), so recomputing the rate never comes out below the displayed value. For example, 250
    ''' ms gives 240, then 241, then 248 ms.
    ''' </summary>
    Private Sub Panel3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseClick
        Dim interval1 As Integer = Math.Floor(60000 / Timer1.Interval)

        interval1 = interval1 + 1
        If interval1 > 60000 Then interval1 = 60000
        Timer1.Interval = Math.Floor(60000 / interval1)
        Label2.Text = interval1.ToString & " " & "SNM"
        Form1.interwal = Timer1.Interval

    End Sub

    ''' <summary>
    ''' Lowers the rate by one, with a floor of 1. Ceiling keeps floor(60000 / interval) from
    ''' exceeding the displayed rate. For example, 248 ms gives 241, then 240, then 250 ms.
    ''' </summary>
    Private Sub Panel4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseClick
        Dim interval1 As Integer = Math.Floor(60000 / Timer1.Interval)
        interval1 = interval1 - 1
        If interval1 < 1 Then interval1 = 1
        Timer1.Interval = Math.Ceiling(60000 / interval1)
        Label2.Text = interval1.ToString & " " & "SNM"
        Form1.interwal = Timer1.Interval
    End Sub

    ''' <summary>
    ''' Holding the left button on Panel9 moves the window vertically only; since e.Y is relative to
    ''' Panel9, the window follows the cursor.
    ''' </summary>
    Private Sub Panel9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel9.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            isInrelocate = True
        End If
    End Sub
    Dim isInrelocate As Boolean
    Private Sub Panel9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel9.MouseUp
        isInrelocate = False
    End Sub

    Private Sub Panel9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel9.MouseMove
        If Not isInrelocate Then Exit Sub
        Me.Location = New Point(Me.Location.X, Me.Location.Y + e.Y)
        ' Redraws the mark after the move.
        DrawString()
    End Sub

    ''' <summary>
    ''' Holding the button on Panel3 or Panel4 starts Timer2 or Timer3, which repeat the single-step
    ''' change on every tick until the button is released.
    ''' </summary>
    Private Sub Panel3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Timer2.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same arithmetic as Panel3_MouseClick, one step per tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim interval1 As Integer = Math.Floor(60000 / Timer1.Interval)
        interval1 = interval1 + 1
        If interval1 > 60000 Then interval1 = 60000
        Timer1.Interval = Math.Floor(60000 / interval1)
        Label2.Text = interval1.ToString & " " & "SNM"
        Form1.interwal = Timer1.Interval
    End Sub

    Private Sub Panel3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseUp
        Timer2.Stop()
    End Sub

    Private Sub Panel4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Timer3.Start()
        End If
    End Sub

    Private Sub Panel4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseUp
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Same arithmetic as Panel4_MouseClick, one step per tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim interval1 As Integer = Math.Floor(60000 / Timer1.Interval)
        interval1 = interval1 - 1
        If interval1 < 1 Then interval1 = 1
        Timer1.Interval = Math.Ceiling(60000 / interval1)
        Label2.Text = interval1.ToString & " " & "SNM"
        Form1.interwal = Timer1.Interval
    End Sub

    ''' <summary>
    ''' Loads new text for playback. It stops Timer1, returns early on empty input (leaving every
    ''' list untouched), and otherwise clears both Form1 lists before rebuilding listaSlowDotah.
    ''' </summary>
    Public Sub Reorganizacja(ByVal tekst2 As String)
        Timer1.Stop()
        Dim tekst As String = tekst2
        If (tekst.Length = 0) Then
            Exit Sub
        End If
        Form1.listaslow.Clear()
        Form1.listaslow2.Clear()
        ' Ensures each listed punctuation mark is followed by a space, so it splits from the next
        ' word. For example, "a.b" becomes "a. b", and "a . b" becomes "a.  b" before spaces are
        ' collapsed.
        tekst = Replace(tekst, " . ", ". ")
        tekst = Replace(tekst, ".", ". ")
        tekst = Replace(tekst, " : ", ": ")
        tekst = Replace(tekst, ":", ": ")
        tekst = Replace(tekst, " ! ", "! ")
        tekst = Replace(tekst, "!", "! ")
        tekst = Replace(tekst, " ? ", "? ")
        tekst = Replace(tekst, "?", "? ")
        tekst = Replace(tekst, " , ", ", ")
        tekst = Replace(tekst, ",", ", ")
        ' Line breaks, tabs and other control characters become spaces so that Split on " " sees
        ' single-word tokens.
        tekst = Replace(tekst, vbLf, " ")
        tekst = Replace(tekst, vbBack, " ")
        tekst = Replace(tekst, vbCr, " ")
        tekst = Replace(tekst, vbCrLf, " ")
        tekst = Replace(tekst, vbFormFeed, " ")
        tekst = Replace(tekst, vbNewLine, " ")
        tekst = Replace(tekst, vbNullChar, " ")
        tekst = Replace(tekst, vbTab, " ")
        tekst = Replace(tekst, vbVerticalTab, " ")
        ' Each Replace is a single pass, so longer runs of spaces can survive; the empty tokens
        ' they leave after Split are skipped below.
        tekst = Replace(tekst, "  ", " ")
        tekst = Replace(tekst, "   ", " ")


        listaSlowDotah.Clear()
        Dim arr() As String = tekst.Split(" ")
        Dim stentext As String = ""

        ' Tokens of 1 to 3 characters accumulate in stentext until iloscSlow * 2 of them form an
        ' entry of their own. A longer token takes any pending short ones as its prefix. For
        ' example, with iloscSlow 1, "a w domu" gives "a w " and "domu", while "w domu" stays one
        ' entry.
        If Form1.iloscSlow > 0 Then
            Dim patternJprzedzial = Form1.iloscSlow * 2

            For h = 0 To arr.Length - 1
                If Not (arr(h).Length = 0) Then
                    If ((arr(h).Length > 0) And (arr(h).Length <= 3)) Then
                        stentext += arr(h) & " "
                        If (patternJprzedzial <> 0) Then
                            Dim arr2() As String = RTrim(stentext).Split(" ")
                            If arr2.Length = patternJprzedzial Then
                                listaSlowDotah.Add(stentext.ToString)
                                stentext = ""
                            End If
                        End If
                    Else
                        If stentext.Length > 0 Then
                            listaSlowDotah.Add((stentext & arr(h)).ToString)
                            stentext = ""
                        Else
                            listaSlowDotah.Add(arr(h))
                        End If
                    End If

                Else
                    Continue For
                End If
            Next
            ' Short tokens left at the end of the text become the final entry.
            If stentext.Length > 0 Then listaSlowDotah.Add(stentext)

        Else
            For h = 0 To arr.Length - 1
                If Not (arr(h).Length = 0) Then
                    listaSlowDotah.Add(arr(h).ToString)
                Else
                    Continue For
                End If
            Next
        End If
        ' Rewinds to the first entry and shows the prompt; playback waits for Panel1.
        test = 0
        zmientekst("Załadowano nowy tekst kliknij 'Play' aby rozpocząć czytanie")


    End Sub

    ''' <summary>
    ''' Only string data gets a drop effect; any other data keeps the default effect, so the drop is
    ''' refused.
    ''' </summary>
    Private Sub Panel7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panel7.DragEnter
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then

            e.Effect = DragDropEffects.All
        End If
    End Sub

    ''' <summary>
    ''' Same normalising and grouping as Reorganizacja. Here empty text returns before Timer1 is
    ''' stopped, and only listaSlowDotah is cleared.
    ''' </summary>
    Private Sub Panel7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panel7.DragDrop
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then
            Dim tekst As String = e.Data.GetData(DataFormats.StringFormat)
            If (tekst.Length = 0) Then
                Exit Sub
            End If
            Timer1.Stop()

            tekst = Replace(tekst, " . ", ". ")
            tekst = Replace(tekst, ".", ". ")
            tekst = Replace(tekst, " : ", ": ")
            tekst = Replace(tekst, ":", ": ")
            tekst = Replace(tekst, " ! ", "! ")
            tekst = Replace(tekst, "!", "! ")
            tekst = Replace(tekst, " ? ", "? ")
            tekst = Replace(tekst, "?", "? ")
            tekst = Replace(tekst, " , ", ", ")
            tekst = Replace(tekst, ",", ", ")
            tekst = Replace(tekst, vbLf, " ")
            tekst = Replace(tekst, vbBack, " ")
            tekst = Replace(tekst, vbCr, " ")
            tekst = Replace(tekst, vbCrLf, " ")
            tekst = Replace(tekst, vbFormFeed, " ")
            tekst = Replace(tekst, vbNewLine, " ")
            tekst = Replace(tekst, vbNullChar, " ")
            tekst = Replace(tekst, vbTab, " ")
            tekst = Replace(tekst, vbVerticalTab, " ")
            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")

            listaSlowDotah.Clear()
            Dim arr() As String = tekst.Split(" ")
            Dim stentext As String = ""
            If Form1.iloscSlow > 0 Then
                Dim patternJprzedzial = Form1.iloscSlow * 2

                For h = 0 To arr.Length - 1
                    If Not (arr(h).Length = 0) Then
                        If ((arr(h).Length > 0) And (arr(h).Length <= 3)) Then
                            stentext += arr(h) & " "
                            If (patternJprzedzial <> 0) Then
                                Dim arr2() As String = RTrim(stentext).Split(" ")
                                If arr2.Length = patternJprzedzial Then
                                    listaSlowDotah.Add(stentext.ToString)
                                    stentext = ""
                                End If
                            End If
                        Else
                            If stentext.Length > 0 Then
                                listaSlowDotah.Add((stentext & arr(h)).ToString)
                                stentext = ""
                            Else
                                listaSlowDotah.Add(arr(h))
                            End If
                        End If

                    Else
                        Continue For
                    End If
                Next
                If stentext.Length > 0 Then listaSlowDotah.Add(stentext)

            Else
                For h = 0 To arr.Length - 1
                    If Not (arr(h).Length = 0) Then
                        listaSlowDotah.Add(arr(h).ToString)
                    Else
                        Continue For
                    End If
                Next
            End If
            test = 0
            zmientekst("Załadowano nowy tekst kliknij 'Play' aby rozpocząć czytanie")

        End If
    End Sub

    ''' <summary>
    ''' Rewinds to the first entry of the current list without parsing the text again, and waits for
    ''' Play.
    ''' </summary>
    Private Sub Panel10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel10.MouseClick
        Timer1.Stop()
        test = 0
        zmientekst("Tekst został ponownie załadowany kliknij 'Play' aby rozpocząć czytanie")
    End Sub
End Class
