''' <summary>
''' Shows the words in Form1.listaslow2 as pages of fixed-height label lines in a topmost,
''' full-height window, with paging, dragging of the width and an optional highlighted letter in
''' words. reader_Load places the window and creates the line labels. buduj then fills them from a
''' word index, wrapping by measured pixel width and optionally padding lines to justify them. It
''' also records each highlighted letter with its line and x offset in listaczerwona, which
''' rysowanieLiter paints over the labels on every Timer1 tick. testStron counts pages at the
''' current width, listaStron keeps a stack of the first word of each visited page, and
''' licznikchwilowy holds where the next page begins. Dropped text or REORGANICACJA replaces the
''' words, after which maximumszerokosc, testStron and buduj run again in that order.
''' </summary>
Public Class reader
    ''' <summary>
    ''' True from a left press on Label1 or Label3 made on page 1 until the release; the MouseMove
    ''' handlers change the width only while it is set.
    ''' </summary>
    Dim isInResizing As Boolean
    ''' <summary>
    ''' One label per text line, created in reader_Load; buduj writes one line into each, and Item2
    ''' of every listaczerwona entry is an index into this list.
    ''' </summary>
    Public listaLabeli As New List(Of Label)
    ''' <summary>
    ''' Rows that fit the screen's working height at the line pitch Round(font size / 0.62); one
    ''' label fewer than this is created.
    ''' </summary>
    Dim iloscWierszy As Integer
    ''' <summary>
    ''' Index in Form1.listaslow2 of the first word on the shown page; every call of buduj here
    ''' starts from it.
    ''' </summary>
    Dim liczydlo As Integer = 0
    ''' <summary>
    ''' Page count from testStron, shown after the slash in Label2.
    ''' </summary>
    Dim iloscstro As Integer = 0
    ''' <summary>
    ''' One-based number of the shown page; it starts at 0 and becomes 1 at the end of reader_Load.
    ''' </summary>
    Dim znajdujesiena As Integer = 0
    ''' <summary>
    ''' Pixel width of the widest word; the load, drop and drag code use this plus 130 as the
    ''' smallest window width.
    ''' </summary>
    Dim maxSzer As Integer
    Dim myBrush As New SolidBrush(Form1.kolorTekstu)
    Dim myBrush2 As New SolidBrush(Form1.kolor1wszejLitery)
    Dim formGraphics As System.Drawing.Graphics
    ''' <summary>
    ''' Stack of the first word index of each page visited since page 1, beginning with 0; Label4
    ''' pushes, Label5 pops and Panel5 resets it to [0].
    ''' </summary>
    Dim listaStron As New List(Of Integer)
    ''' <summary>
    ''' Word index just past the last word that buduj placed, so the first word of the next page;
    ''' Label4_Click moves there.
    ''' </summary>
    Dim licznikchwilowy As Integer
    ''' <summary>
    ''' Highlighted letters of the shown page as (letter, label index, x offset in pixels from the
    ''' start of the label's text); every buduj clears and refills it.
    ''' </summary>
    Public listaczerwona As New List(Of Tuple(Of String, Integer, Integer))
    ''' <summary>
    ''' Supplies a random letter position for each word while Form1.PodswietlajIloscSlow is 0.
    ''' </summary>
    Dim rand As New Random()
    ''' <summary>
    ''' Toggled by Panel6. When True, buduj also highlights the words after the first on each line
    ''' (except on justified lines), and Timer1 paints the letters.
    ''' </summary>
    Dim pierwszaLiteraCzerwona As Boolean = False

    Private Sub reader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(Panel5, "Przeskocz do pierwszej strony.")

        'Reorganizacja okna w zależności od ustawień.
        maximumszerokosc()

        TopMost = True

        ' The window takes the full working-area height; the width comes back from
        ' Form1.readerwidth, saved in FormClosing, but is at least the widest word plus 130.
        Height = Screen.PrimaryScreen.WorkingArea.Height
        Width = Form1.readerwidth
        If Width < maxSzer + 130 Then Width = maxSzer + 130

        ' kolumna sets the horizontal place: 0 centres the window, 1 puts it at the left edge and
        ' any other value at the right edge, always with the top at 0.
        If Form1.kolumna = 0 Then
            Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Width) / 2, 0)
        ElseIf Form1.kolumna = 1 Then
            Location = New Point(0, 0)
        Else
            Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Width, 0)
        End If

        Panel4.BackColor = Form1.kolorTla
        TableLayoutPanel1.BackColor = Form1.kolorTla
        TableLayoutPanel2.BackColor = Form1.kolorTla
        TableLayoutPanel3.BackColor = Form1.kolorTla

        'Obliczanie ilości wierszy koniecznych do umieszczenia na kawałku formularza. 
        iloscWierszy = Math.Floor(Screen.PrimaryScreen.WorkingArea.Height / Math.Round(Form1.PublicFontKolumna.Size / 0.62))

        'Obliczanie ile maksymalnie liter zmieści się w wierszu
        Dim text As String = "a"
        Dim size As Size = TextRenderer.MeasureText(text, Form1.PublicFontKolumna)
        Dim maxSlowWiersz As Integer = Math.Round(Panel4.Width / size.Width)

        'Dodawanie odpowiedniej ilości labeli do formy i do listy labeli
        For i As Integer = 0 To iloscWierszy - 2
            ' The loop makes iloscWierszy - 1 labels. For example, font size 12 gives pitch
            ' Round(19.35) = 19, and a working height of 1040 gives Floor(54.7) = 54 rows, so 53
            ' labels.
            Dim lab As New Label()
            With lab
                .AutoSize = False
                .Anchor = AnchorStyles.Left
                .AllowDrop = True
                ' 0 aligns left and 1 aligns right; 2 and other values align left, and for 2 buduj
                ' justifies the line by padding it with spaces.
                If Form1.wysrodkowanie = 0 Then
                    .TextAlign = ContentAlignment.MiddleLeft
                ElseIf Form1.wysrodkowanie = 1 Then
                    .TextAlign = ContentAlignment.MiddleRight
                Else
                    .TextAlign = ContentAlignment.MiddleLeft
                End If
            End With
            ' A drop over a line reaches the label rather than Panel4, so each label gets the same
            ' text-drop handlers as the panel.
            AddHandler lab.DragEnter, AddressOf Me.lab_DragEnter
            AddHandler lab.DragDrop, AddressOf Me.lab_DragDrop
            ' Height is one measured line of text, while the vertical placement below uses the
            ' rounded pitch.
            lab.Height = TextRenderer.MeasureText("Test", Form1.PublicFontKolumna).Height
            lab.Width = Panel4.Width - 8
            lab.BackColor = Color.Transparent
            lab.Font = Form1.PublicFontKolumna
            lab.ForeColor = Form1.kolorTekstu
            ' y = 4 + pitch * i; with pitch 19, the third label (i = 2) sits at y 42.
            lab.Location = New Point(4, 4 + Math.Round(Form1.PublicFontKolumna.Size / 0.62) * i)
            Panel4.Controls.Add(lab)
            listaLabeli.Add(lab)
        Next


        Label2.ForeColor = Form1.kolorTekstu

        'Czekanie na dokończenie rozmiaru okna
        Application.DoEvents()

        ' Page 1 starts at word 0. testStron and buduj measure Panel4's width, so they run only
        ' after the pending resize has been processed above.
        listaStron.Add(0)
        iloscstro = testStron() 'w niej jest iloscstrony + 1
        ' Moves the page number from 0 to 1.
        znajdujesiena += 1
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString
        buduj(liczydlo)
    End Sub

    ''' <summary>
    ''' Measures every word in the column font and keeps the widest; an empty list leaves maxSzer at
    ''' its previous value, which is 0 before the first call.
    ''' </summary>
    Private Sub maximumszerokosc()
        Dim numerSlowa As Integer = 0

        'Obliczanie maksymalnej długości słowa.
        For i As Integer = 0 To Form1.listaslow2.Count - 1
            ' The first word seeds the maximum, and later words replace it only when wider.
            If i = 0 Then
                maxSzer = TextRenderer.MeasureText(Form1.listaslow2(i), Form1.PublicFontKolumna).Width
            Else
                If TextRenderer.MeasureText(Form1.listaslow2(i), Form1.PublicFontKolumna).Width > maxSzer Then
                    maxSzer = TextRenderer.MeasureText(Form1.listaslow2(i), Form1.PublicFontKolumna).Width
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resizing is allowed only on page 1, whose start (word 0) holds at any width, while the other
    ''' stack entries were laid out at the old width.
    ''' </summary>
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If znajdujesiena = 1 Then
                isInResizing = True
            Else
                MsgBox("Aby zmienić szerokość formy przejdź na pierwszą stronę")
            End If
        End If
    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        isInResizing = False

        ' After the drag, the page is rewrapped from liczydlo at the new label width and the pages
        ' are recounted; the page number stays as it was.
        buduj(liczydlo)
        testStron()
        iloscstro = testStron()
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString
    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        ' Label1 is ignored when the window is docked right (kolumna 2).
        If Form1.kolumna = 2 Then

        Else
            If isInResizing = False Then
            Else
                If Width > maxSzer + 130 Then 'czy obecny rozmiar formy jest większy od minimalnego rozmiaru. 
                    ' e.X is the pointer position relative to Label1, so a drag to the right is
                    ' positive. The width grows by twice that and the left edge moves left by e.X,
                    ' which keeps the centre. For example, width 400 at x 100 with e.X 10 becomes
                    ' 420 at x 90, with the centre still at 300. With kolumna 1 the left edge
                    ' stays at 0.
                    Width = Width + (2 * e.X)

                    If Form1.kolumna = 1 Then
                        Location = New Point(0, Location.Y)
                    Else
                        Location = New Point(Location.X - e.X, Location.Y)
                    End If

                    ' Labels follow Panel4's new width at once, but their text is rewrapped only
                    ' on mouse up.
                    For i As Integer = 0 To listaLabeli.Count - 1
                        listaLabeli(i).Width = Panel4.Width - 8
                    Next
                Else
                    ' At or below the minimum only a widening move (positive e.X) is applied; a
                    ' shrinking move snaps to maxSzer + 130 and re-centres, or with kolumna 1
                    ' docks at (0, 0).
                    If e.X >= 0 Then
                        Width = Width + (2 * e.X)

                        If Form1.kolumna = 1 Then
                            Location = New Point(0, Location.Y)
                        Else
                            Location = New Point(Location.X - e.X, Location.Y)
                        End If

                        For i As Integer = 0 To listaLabeli.Count - 1
                            listaLabeli(i).Width = Panel4.Width - 8
                        Next

                    Else
                        Width = maxSzer + 130

                        If Form1.kolumna = 1 Then
                            Location = New Point(0, 0)
                        Else
                            Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Width) / 2, 0)
                        End If

                        For i As Integer = 0 To listaLabeli.Count - 1
                            listaLabeli(i).Width = Panel4.Width - 8
                        Next
                    End If
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' Closing also runs reader_FormClosing, which stores the width.
    ''' </summary>
    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills the labels in order from word index licz, moves a shared word cursor through
    ''' Form1.listaslow2, and leaves licznikchwilowy at the first word not shown. It also rebuilds
    ''' listaczerwona from scratch, so entries always match the text now in the labels.
    ''' </summary>
    Private Sub buduj(ByVal licz As Integer)

        'ZAPISYWANIE ORYGINALNEJ LICZBY PODŚWIETLAJĄCYCH NA PÓŹNIEJ

        Dim powtorzonapodswietlona As Integer = Form1.PodswietlajIloscSlow
        listaczerwona.Clear()

        Dim licznik As Integer = licz
        ' licznik carries across labels, so each line continues where the previous one stopped.
        For a = 0 To listaLabeli.Count - 1
            Dim text As String = ""
            Dim szerokoscLabela As Integer = Panel4.Width - 8
            For i = licznik To Form1.listaslow2.Count - 1 Step 1

                ' A word is added while the line, a space, the word and a trailing space measure
                ' narrower than the label. If even a line's first word fails this, the line stays
                ' empty and licznik does not move, so every later label on the page stays empty
                ' too.
                If TextRenderer.MeasureText(text & " " & Form1.listaslow2(i) & " ", Form1.PublicFontKolumna).Width < szerokoscLabela Then
                    If text = "" Then
                        ' The first word on a line is highlighted whatever pierwszaLiteraCzerwona
                        ' is; its entry shows on screen only while Timer1 runs.
                        text = text & Form1.listaslow2(i)

                        'zaznaczanie czerwonym 
                        If Form1.listaslow2(i).Length >= Form1.PodswietlajSlowaLiterowe And Not IsNumeric(LTrim(RTrim(Form1.listaslow2(i)))) Then

                            Dim iloscZnakow As Integer = 0
                            Dim listaZnakow As String = ""

                            If Form1.listaslow2(i).Substring(0, 1) = "-" Or Form1.listaslow2(i).Substring(0, 1) = "(" Or Form1.listaslow2(i).Substring(0, 1) = "_" Or Form1.listaslow2(i).Substring(0, 1) = "/" Or Form1.listaslow2(i).Substring(0, 1) = "." Or Form1.listaslow2(i).Substring(0, 1) = ", " Or Form1.listaslow2(i).Substring(0, 1) = " \ " Or Form1.listaslow2(i).Substring(0, 1) = "?" Or Form1.listaslow2(i).Substring(0, 1) = "'" Or Form1.listaslow2(i).Substring(0, 1) = "{" Or Form1.listaslow2(i).Substring(0, 1) = ")" Or Form1.listaslow2(i).Substring(0, 1) = "!" Or Form1.listaslow2(i).Substring(0, 1) = "@" Or Form1.listaslow2(i).Substring(0, 1) = "#" Or Form1.listaslow2(i).Substring(0, 1) = "$" Or Form1.listaslow2(i).Substring(0, 1) = "%" Or Form1.listaslow2(i).Substring(0, 1) = "^" Or Form1.listaslow2(i).Substring(0, 1) = "&" Or Form1.listaslow2(i).Substring(0, 1) = "*" Or Form1.listaslow2(i).Substring(0, 1) = "+" Or Form1.listaslow2(i).Substring(0, 1) = "=" Or Form1.listaslow2(i).Substring(0, 1) = "[" Or Form1.listaslow2(i).Substring(0, 1) = ";" Or Form1.listaslow2(i).Substring(0, 1) = ":" Or Form1.listaslow2(i).Substring(0, 1) = "|" Or Form1.listaslow2(i).Substring(0, 1) = "<" Or Form1.listaslow2(i).Substring(0, 1) = "„" Or Form1.listaslow2(i).Substring(0, 1) = Chr(34) Then

                                Dim WartoscSprawdzana As String = Form1.listaslow2(i)

                                ' Counts the leading punctuation in iloscZnakow and collects it in
                                ' listaZnakow, so "(„kot" gives 2 and "(„". A word made only of
                                ' punctuation ends with its last character counted but not
                                ' collected.
                                Do
                                    If WartoscSprawdzana.Substring(0, 1) = " " Or WartoscSprawdzana.Substring(0, 1) = "-" Or WartoscSprawdzana.Substring(0, 1) = "(" Or WartoscSprawdzana.Substring(0, 1) = "_" Or WartoscSprawdzana.Substring(0, 1) = "/" Or WartoscSprawdzana.Substring(0, 1) = "." Or WartoscSprawdzana.Substring(0, 1) = "," Or WartoscSprawdzana.Substring(0, 1) = "\" Or WartoscSprawdzana.Substring(0, 1) = "?" Or WartoscSprawdzana.Substring(0, 1) = "'" Or WartoscSprawdzana.Substring(0, 1) = "{" Or WartoscSprawdzana.Substring(0, 1) = ")" Or WartoscSprawdzana.Substring(0, 1) = "!" Or WartoscSprawdzana.Substring(0, 1) = "@" Or WartoscSprawdzana.Substring(0, 1) = "#" Or WartoscSprawdzana.Substring(0, 1) = "$" Or WartoscSprawdzana.Substring(0, 1) = "%" Or WartoscSprawdzana.Substring(0, 1) = "^" Or WartoscSprawdzana.Substring(0, 1) = "&" Or WartoscSprawdzana.Substring(0, 1) = "*" Or WartoscSprawdzana.Substring(0, 1) = "+" Or WartoscSprawdzana.Substring(0, 1) = "=" Or WartoscSprawdzana.Substring(0, 1) = "[" Or WartoscSprawdzana.Substring(0, 1) = ";" Or WartoscSprawdzana.Substring(0, 1) = ":" Or WartoscSprawdzana.Substring(0, 1) = "|" Or WartoscSprawdzana.Substring(0, 1) = "<" Or WartoscSprawdzana.Substring(0, 1) = "„" Or WartoscSprawdzana.Substring(0, 1) = Chr(34) Then
                                        iloscZnakow = iloscZnakow + 1
                                        If Not WartoscSprawdzana.Length = 1 Then
                                            listaZnakow = listaZnakow & WartoscSprawdzana.Substring(0, 1)
                                            WartoscSprawdzana = WartoscSprawdzana.Substring(1, WartoscSprawdzana.Length() - 1)
                                        Else
                                            Exit Do
                                        End If
                                    Else
                                        Exit Do
                                    End If
                                Loop
                            End If


                            ' rand.Next(1, n) returns 1 up to n - 1, where n is the length of the
                            ' whole word including any leading punctuation.
                            If powtorzonapodswietlona = 0 Then Form1.PodswietlajIloscSlow = rand.Next(1, Form1.listaslow2(i).Length)

                            Dim pxCalywyraz As Integer = TextRenderer.MeasureText(Form1.listaslow2(i), Form1.PublicFontKolumna).Width
                            ' The letter's offset is the whole word's width minus the width of the
                            ' tail that starts at the letter; for example, "kot" at 30 px with
                            ' position 2 has tail "ot" at 20 px, so the offset is 10. Adding
                            ' iloscZnakow skips the punctuation: "(kot" at position 1 uses index
                            ' 1, "k".
                            Dim pxPzedOznaczonaLiterka As Integer = TextRenderer.MeasureText(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1), Form1.PublicFontKolumna).Width
                            Dim pxDoKtorej As Integer = pxCalywyraz - pxPzedOznaczonaLiterka
                            ' With leading punctuation, an entry is added only when the measured
                            ' tail is wider than 0; without it, an entry is always added.
                            If Not listaZnakow = "" Then
                                If Not pxPzedOznaczonaLiterka = 0 Then
                                    listaczerwona.Add(Tuple.Create(Of String, Integer, Integer)(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1, 1), a, pxDoKtorej))
                                End If
                            Else
                                listaczerwona.Add(Tuple.Create(Of String, Integer, Integer)(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1, 1), a, pxDoKtorej))
                            End If
                        End If
                        '/ zaznaczanie czerwonym

                    Else
                        ' Later words on a line are highlighted only with pierwszaLiteraCzerwona
                        ' on and on lines that are not justified; justified lines get their
                        ' entries after padding, below.
                        If pierwszaLiteraCzerwona = True And Not Form1.wysrodkowanie = 2 Then

                            'zaznaczanie czerwonym 
                            If Form1.listaslow2(i).Length >= Form1.PodswietlajSlowaLiterowe And Not IsNumeric(LTrim(RTrim(Form1.listaslow2(i)))) Then


                                ' bez is the width of the line through this word, and bez -
                                ' noweslowo is taken as the point where the word starts.
                                Dim bez As Integer = TextRenderer.MeasureText(text & " " & Form1.listaslow2(i), Form1.PublicFontKolumna).Width
                                Dim noweslowo As Integer = TextRenderer.MeasureText(Form1.listaslow2(i), Form1.PublicFontKolumna).Width


                                Dim iloscZnakow As Integer = 0
                                Dim listaZnakow As String = ""

                                If Form1.listaslow2(i).Substring(0, 1) = "-" Or Form1.listaslow2(i).Substring(0, 1) = "(" Or Form1.listaslow2(i).Substring(0, 1) = "_" Or Form1.listaslow2(i).Substring(0, 1) = "/" Or Form1.listaslow2(i).Substring(0, 1) = "." Or Form1.listaslow2(i).Substring(0, 1) = "," Or Form1.listaslow2(i).Substring(0, 1) = "\" Or Form1.listaslow2(i).Substring(0, 1) = "?" Or Form1.listaslow2(i).Substring(0, 1) = "'" Or Form1.listaslow2(i).Substring(0, 1) = "{" Or Form1.listaslow2(i).Substring(0, 1) = ")" Or Form1.listaslow2(i).Substring(0, 1) = "!" Or Form1.listaslow2(i).Substring(0, 1) = "@" Or Form1.listaslow2(i).Substring(0, 1) = "#" Or Form1.listaslow2(i).Substring(0, 1) = "$" Or Form1.listaslow2(i).Substring(0, 1) = "%" Or Form1.listaslow2(i).Substring(0, 1) = "^" Or Form1.listaslow2(i).Substring(0, 1) = "&" Or Form1.listaslow2(i).Substring(0, 1) = "*" Or Form1.listaslow2(i).Substring(0, 1) = "+" Or Form1.listaslow2(i).Substring(0, 1) = "=" Or Form1.listaslow2(i).Substring(0, 1) = "[" Or Form1.listaslow2(i).Substring(0, 1) = ";" Or Form1.listaslow2(i).Substring(0, 1) = ":" Or Form1.listaslow2(i).Substring(0, 1) = "|" Or Form1.listaslow2(i).Substring(0, 1) = "<" Or Form1.listaslow2(i).Substring(0, 1) = "„" Or Form1.listaslow2(i).Substring(0, 1) = Chr(34) Then

                                    Dim WartoscSprawdzana As String = Form1.listaslow2(i)

                                    Do
                                        If WartoscSprawdzana.Substring(0, 1) = " " Or WartoscSprawdzana.Substring(0, 1) = "-" Or WartoscSprawdzana.Substring(0, 1) = "(" Or WartoscSprawdzana.Substring(0, 1) = "_" Or WartoscSprawdzana.Substring(0, 1) = "/" Or WartoscSprawdzana.Substring(0, 1) = "." Or WartoscSprawdzana.Substring(0, 1) = "," Or WartoscSprawdzana.Substring(0, 1) = "\" Or WartoscSprawdzana.Substring(0, 1) = "?" Or WartoscSprawdzana.Substring(0, 1) = "'" Or WartoscSprawdzana.Substring(0, 1) = "{" Or WartoscSprawdzana.Substring(0, 1) = ")" Or WartoscSprawdzana.Substring(0, 1) = "!" Or WartoscSprawdzana.Substring(0, 1) = "@" Or WartoscSprawdzana.Substring(0, 1) = "#" Or WartoscSprawdzana.Substring(0, 1) = "$" Or WartoscSprawdzana.Substring(0, 1) = "%" Or WartoscSprawdzana.Substring(0, 1) = "^" Or WartoscSprawdzana.Substring(0, 1) = "&" Or WartoscSprawdzana.Substring(0, 1) = "*" Or WartoscSprawdzana.Substring(0, 1) = "+" Or WartoscSprawdzana.Substring(0, 1) = "=" Or WartoscSprawdzana.Substring(0, 1) = "[" Or WartoscSprawdzana.Substring(0, 1) = ";" Or WartoscSprawdzana.Substring(0, 1) = ":" Or WartoscSprawdzana.Substring(0, 1) = "|" Or WartoscSprawdzana.Substring(0, 1) = "<" Or WartoscSprawdzana.Substring(0, 1) = "„" Or WartoscSprawdzana.Substring(0, 1) = Chr(34) Then
                                            iloscZnakow = iloscZnakow + 1
                                            If Not WartoscSprawdzana.Length = 1 Then
                                                listaZnakow = listaZnakow & WartoscSprawdzana.Substring(0, 1)
                                                WartoscSprawdzana = WartoscSprawdzana.Substring(1, WartoscSprawdzana.Length() - 1)
                                            Else
                                                Exit Do
                                            End If
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If


                                If powtorzonapodswietlona = 0 Then Form1.PodswietlajIloscSlow = rand.Next(1, Form1.listaslow2(i).Length)

                                ' Both branches give the letter's position in the line: with
                                ' punctuation, word start plus the offset within the word; without
                                ' it, the line through the word minus the tail. For example, bez
                                ' 75 with tail "ot" at 20 gives 55.
                                If listaZnakow <> "" Then
                                    Dim pxCalywyraz As Integer = TextRenderer.MeasureText(Form1.listaslow2(i), Form1.PublicFontKolumna).Width
                                    Dim pxPzedOznaczonaLiterka As Integer = TextRenderer.MeasureText(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1), Form1.PublicFontKolumna).Width
                                    Dim pxDoKtorej As Integer = pxCalywyraz - pxPzedOznaczonaLiterka
                                    If pxPzedOznaczonaLiterka <> 0 Then
                                        listaczerwona.Add(Tuple.Create(Of String, Integer, Integer)(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1, 1), a, bez - noweslowo + pxDoKtorej))
                                    End If
                                Else
                                    Dim pxPzedOznaczonaLiterka As Integer = TextRenderer.MeasureText(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1), Form1.PublicFontKolumna).Width
                                    listaczerwona.Add(Tuple.Create(Of String, Integer, Integer)(Form1.listaslow2(i).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1, 1), a, bez - pxPzedOznaczonaLiterka))
                                End If
                            End If

                        End If
                        '/ zaznaczanie czerwonym

                        text = text & " " & Form1.listaslow2(i)
                    End If
                    licznik = licznik + 1
                Else
                    ' The first word that does not fit ends this line; licznik still points at it,
                    ' so the next label starts with it.
                    Exit For
                End If
            Next

            ' Justify mode: count how many spaces still fit after the trimmed line, then spread
            ' them over the gaps between words.
            If Form1.wysrodkowanie = 2 Then
                Dim sekwencjaDoUzupelnienia As Integer = 0
                text = RTrim(text)
                ' Spaces are added until the line overflows; that last space is not counted, so
                ' with room for 3 spaces the count ends at 3.
                Do
                    text = text & " "
                    If TextRenderer.MeasureText(text, Form1.PublicFontKolumna).Width > szerokoscLabela Then
                        Exit Do
                    End If
                    sekwencjaDoUzupelnienia = sekwencjaDoUzupelnienia + 1
                Loop
                text = RTrim(text)

                Dim listaslow3() As String
                ' The fill loop joined words with single spaces, so splitting on a space gives the
                ' words back.
                listaslow3 = text.Split(" ")

                If listaslow3.Length > 1 Then
                    text = ""

                    ' Puts back one separating space after every word except the last.
                    For h = 0 To listaslow3.Length - 2 Step 1
                        listaslow3(h) = listaslow3(h) & " "
                    Next
                    Dim licznikDoUzupelnienia As Integer = 0
                    ' Extra spaces go round-robin from the leftmost gap until
                    ' sekwencjaDoUzupelnienia have been added; "Ala ma kota" with 3 spare becomes
                    ' "Ala   ma  kota".
                    Do
                        For h = 0 To listaslow3.Length - 2 Step 1
                            listaslow3(h) = listaslow3(h) & " "
                            licznikDoUzupelnienia = licznikDoUzupelnienia + 1
                            If licznikDoUzupelnienia = sekwencjaDoUzupelnienia Then Exit Do
                        Next
                    Loop
                    ' text is rebuilt word by word, so at each h it ends with the current word and
                    ' its padding.
                    For h = 0 To listaslow3.Length - 1 Step 1

                        text = text & listaslow3(h)

                        'zaznaczanie czerwonym 
                        If RTrim(listaslow3(h)).Length >= Form1.PodswietlajSlowaLiterowe And h <> 0 And Not IsNumeric(LTrim(RTrim(listaslow3(h)))) Then

                            Dim iloscZnakow As Integer = 0
                            Dim listaZnakow As String = ""
                            Dim listaOldZnakow As String = ""

                            If RTrim(listaslow3(h)).Substring(0, 1) = "-" Or RTrim(listaslow3(h)).Substring(0, 1) = "(" Or RTrim(listaslow3(h)).Substring(0, 1) = "_" Or RTrim(listaslow3(h)).Substring(0, 1) = "/" Or RTrim(listaslow3(h)).Substring(0, 1) = "." Or RTrim(listaslow3(h)).Substring(0, 1) = "," Or RTrim(listaslow3(h)).Substring(0, 1) = "\" Or RTrim(listaslow3(h)).Substring(0, 1) = "?" Or RTrim(listaslow3(h)).Substring(0, 1) = "'" Or RTrim(listaslow3(h)).Substring(0, 1) = "{" Or RTrim(listaslow3(h)).Substring(0, 1) = ")" Or RTrim(listaslow3(h)).Substring(0, 1) = "!" Or RTrim(listaslow3(h)).Substring(0, 1) = "@" Or RTrim(listaslow3(h)).Substring(0, 1) = "#" Or RTrim(listaslow3(h)).Substring(0, 1) = "$" Or RTrim(listaslow3(h)).Substring(0, 1) = "%" Or RTrim(listaslow3(h)).Substring(0, 1) = "^" Or RTrim(listaslow3(h)).Substring(0, 1) = "&" Or RTrim(listaslow3(h)).Substring(0, 1) = "*" Or RTrim(listaslow3(h)).Substring(0, 1) = "+" Or RTrim(listaslow3(h)).Substring(0, 1) = "=" Or RTrim(listaslow3(h)).Substring(0, 1) = "[" Or RTrim(listaslow3(h)).Substring(0, 1) = ";" Or RTrim(listaslow3(h)).Substring(0, 1) = ":" Or RTrim(listaslow3(h)).Substring(0, 1) = "|" Or RTrim(listaslow3(h)).Substring(0, 1) = "<" Or RTrim(listaslow3(h)).Substring(0, 1) = "„" Or RTrim(listaslow3(h)).Substring(0, 1) = Chr(34) Then

                                Dim WartoscSprawdzana As String = RTrim(listaslow3(h))

                                Do
                                    If WartoscSprawdzana.Substring(0, 1) = " " Or WartoscSprawdzana.Substring(0, 1) = "-" Or WartoscSprawdzana.Substring(0, 1) = "(" Or WartoscSprawdzana.Substring(0, 1) = "_" Or WartoscSprawdzana.Substring(0, 1) = "/" Or WartoscSprawdzana.Substring(0, 1) = "." Or WartoscSprawdzana.Substring(0, 1) = "," Or WartoscSprawdzana.Substring(0, 1) = "\" Or WartoscSprawdzana.Substring(0, 1) = "?" Or WartoscSprawdzana.Substring(0, 1) = "'" Or WartoscSprawdzana.Substring(0, 1) = "{" Or WartoscSprawdzana.Substring(0, 1) = ")" Or WartoscSprawdzana.Substring(0, 1) = "!" Or WartoscSprawdzana.Substring(0, 1) = "@" Or WartoscSprawdzana.Substring(0, 1) = "#" Or WartoscSprawdzana.Substring(0, 1) = "$" Or WartoscSprawdzana.Substring(0, 1) = "%" Or WartoscSprawdzana.Substring(0, 1) = "^" Or WartoscSprawdzana.Substring(0, 1) = "&" Or WartoscSprawdzana.Substring(0, 1) = "*" Or WartoscSprawdzana.Substring(0, 1) = "+" Or WartoscSprawdzana.Substring(0, 1) = "=" Or WartoscSprawdzana.Substring(0, 1) = "[" Or WartoscSprawdzana.Substring(0, 1) = ";" Or WartoscSprawdzana.Substring(0, 1) = ":" Or WartoscSprawdzana.Substring(0, 1) = "|" Or WartoscSprawdzana.Substring(0, 1) = "<" Or WartoscSprawdzana.Substring(0, 1) = "„" Or WartoscSprawdzana.Substring(0, 1) = Chr(34) Then
                                        iloscZnakow = iloscZnakow + 1
                                        If Not WartoscSprawdzana.Length = 1 Then
                                            listaZnakow = listaZnakow & WartoscSprawdzana.Substring(0, 1)
                                            WartoscSprawdzana = WartoscSprawdzana.Substring(1, WartoscSprawdzana.Length() - 1)
                                            listaOldZnakow = listaOldZnakow & WartoscSprawdzana.Substring(1, WartoscSprawdzana.Length() - 1)
                                        Else
                                            Exit Do
                                        End If
                                    Else
                                        Exit Do
                                    End If
                                Loop
                            End If


                            ' Here the random position is drawn from the padded length of the
                            ' word.
                            If powtorzonapodswietlona = 0 Then Form1.PodswietlajIloscSlow = rand.Next(1, listaslow3(h).Length)

                            If listaZnakow <> "" Then

                                Dim bez As Integer = TextRenderer.MeasureText(text, Form1.PublicFontKolumna).Width
                                Dim pxPzedOznaczonaLiterka As Integer = TextRenderer.MeasureText(listaslow3(h).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1), Form1.PublicFontKolumna).Width

                                If pxPzedOznaczonaLiterka <> 0 Then
                                    ' bez1 ends with the word's padding and so does the tail, so
                                    ' the spaces cancel and bez1 minus the tail is where the
                                    ' letter starts in the line.
                                    Dim bez1 As Integer = TextRenderer.MeasureText(text, Form1.PublicFontKolumna).Width
                                    Dim pxPzedOznaczonaLiterka1 As Integer = TextRenderer.MeasureText(listaslow3(h).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1), Form1.PublicFontKolumna).Width
                                    listaczerwona.Add(Tuple.Create(Of String, Integer, Integer)(listaslow3(h).Substring((iloscZnakow + Form1.PodswietlajIloscSlow) - 1, 1), a, (bez1 - pxPzedOznaczonaLiterka1)))
                                End If
                            Else
                                Dim bez1 As Integer = TextRenderer.MeasureText(text, Form1.PublicFontKolumna).Width
                                Dim pxPzedOznaczonaLiterka1 As Integer = TextRenderer.MeasureText(listaslow3(h).Substring(Form1.PodswietlajIloscSlow - 1), Form1.PublicFontKolumna).Width
                                listaczerwona.Add(Tuple.Create(Of String, Integer, Integer)(listaslow3(h).Substring(Form1.PodswietlajIloscSlow - 1, 1), a, bez1 - pxPzedOznaczonaLiterka1))
                            End If
                        End If
                        '/ zaznaczanie czerwonym
                    Next
                End If
            End If

            listaLabeli(a).Text = text

        Next


        'Zapis do zmiennej licznik chwilowy.
        licznikchwilowy = licznik

        'przywracanie oryginalnej podświetlonej liczby
        Form1.PodswietlajIloscSlow = powtorzonapodswietlona
    End Sub

    Private Sub Panel5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        buduj(liczydlo)
    End Sub

    Private Sub reader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint


        ' Every repaint lays the page out again and rebuilds listaczerwona, so while
        ' PodswietlajIloscSlow is 0 each repaint picks new random letters.
        buduj(liczydlo)

    End Sub

    Private Sub reader_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' reader_Load reads this width back the next time the window opens.
        Form1.readerwidth = Width
    End Sub

    ''' <summary>
    ''' Label3 is the left-edge grip and mirrors Label1, with the same page-1 rule.
    ''' </summary>
    Private Sub Label3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If znajdujesiena = 1 Then
                isInResizing = True
            Else
                MsgBox("Aby zmienić szerokość formy przejdź na pierwszą stronę")
            End If
        End If
    End Sub

    Private Sub Label3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseUp
        isInResizing = False
        buduj(liczydlo)
        ' Same finish as Label1: rewrap the current page at the new width and recount the pages.
        iloscstro = testStron()
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString
    End Sub

    Private Sub Label3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        ' Label3 is ignored when the window is docked left (kolumna 1), where the left edge stays
        ' at 0.
        If Form1.kolumna = 1 Then

        Else
            If isInResizing = False Then
            Else

                If Width <= maxSzer + 130 Then
                    ' At or below the minimum width only a widening drag (to the left) is applied;
                    ' a shrinking drag snaps the width back to maxSzer + 130.
                    If e.X <= 0 Then
                        Width = Width - (2 * e.X)

                        If Form1.kolumna = 2 Then
                            Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Width, Location.Y)

                        Else
                            Location = New Point(Location.X + e.X, Location.Y)
                        End If

                        For i As Integer = 0 To listaLabeli.Count - 1
                            listaLabeli(i).Width = Panel4.Width - 8
                        Next

                    Else
                        Width = maxSzer + 130

                        If Form1.kolumna = 2 Then
                            Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Width, Location.Y)
                        Else
                            Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Width) / 2, 0)
                        End If

                        For i As Integer = 0 To listaLabeli.Count - 1
                            listaLabeli(i).Width = Panel4.Width - 8
                        Next
                    End If
                Else
                    ' A drag to the left gives a negative e.X, so the width grows by -2 * e.X.
                    ' With kolumna 2 the right edge stays at the screen edge; otherwise the left
                    ' edge moves by e.X to keep the centre. For example, e.X -10 turns width 400
                    ' at x 100 into 420 at x 90.
                    Width = Width - (2 * e.X)

                    If Form1.kolumna = 2 Then
                        Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Width, Location.Y)

                    Else
                        Location = New Point(Location.X + e.X, Location.Y)
                    End If

                    For i As Integer = 0 To listaLabeli.Count - 1
                        listaLabeli(i).Width = Panel4.Width - 8
                    Next
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts pages by laying out whole pages of labels until the word cursor passes the last
    ''' word, and returns the number of pages. The local listaStron is a word index that hides the
    ''' field of the same name; the field is not touched here. For an empty word list the first
    ''' check already passes (0 &gt;= 0) and the result is 1.
    ''' </summary>
    Private Function testStron() As Integer

        ' The local cursor starts at 0, so counting always begins at the first word, not at
        ' liczydlo.
        Dim listaStron As Integer
        Dim licznikodxd As Integer
        Do

            ' Each pass fills as many lines as buduj shows on one page.
            For a = 0 To listaLabeli.Count - 1
                Dim text As String = ""
                Dim szerokoscLabela As Integer = Panel4.Width - 8

                For i = listaStron To Form1.listaslow2.Count - 1 Step 1

                    ' The same fit test as buduj, except that the first word of a line is always
                    ' taken, so a word wider than the label cannot stop the count.
                    If TextRenderer.MeasureText(text & " " & Form1.listaslow2(i) & " ", Form1.PublicFontKolumna).Width < szerokoscLabela Or text = "" Then
                        If text = "" Then
                            text = text & Form1.listaslow2(i)

                        Else
                            text = text & " " & Form1.listaslow2(i)
                        End If
                        listaStron = listaStron + 1 'ustawianie w wyszukiwanej zmiennej
                    Else
                        Exit For ' jeżeli jest powyżej to wychodzić z FORA listaStron = tego co jest w wyszukiwanej
                    End If
                Next
            Next

            ' A cursor stopping on the last word still needs a page for it.
            If listaStron >= Form1.listaslow2.Count Then
                Exit Do ' every word has been placed
            Else
                licznikodxd = licznikodxd + 1
            End If

        Loop


        ' For example, 100 words at 40 per page leave the cursor at 40, 80 and then 100, so the
        ' count is 2 and the result is 3.
        Return licznikodxd + 1

    End Function

    Private Sub Panel5_MouseClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseClick
        ' A stack top of 0 means the shown page already starts at word 0.
        If listaStron(listaStron.Count - 1) = 0 Then Exit Sub

        znajdujesiena = 1
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString

        ' listaStron(0) is 0, so this reads element 0 and sets liczydlo to 0; the stack then goes
        ' back to [0].
        liczydlo = listaStron(listaStron(0))
        listaStron.Clear()
        listaStron.Add(0)

        buduj(liczydlo)
    End Sub

    Private Sub Panel6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel6.MouseClick

        ' Each click toggles the highlight mode and the pushed look of Panel6.
        If pierwszaLiteraCzerwona = False Then
            pierwszaLiteraCzerwona = True

            Panel6.BorderStyle = BorderStyle.Fixed3D

            buduj(liczydlo)

            ' Letters drawn with CreateGraphics are lost when a label repaints, so Timer1 draws
            ' them again on every tick.
            Timer1.Start()

        Else
            pierwszaLiteraCzerwona = False

            Panel6.BorderStyle = BorderStyle.FixedSingle

            Timer1.Stop()
            ' Refresh repaints Panel4 and its labels, which clears the drawn letters.
            Panel4.Refresh()


        End If

    End Sub

    ''' <summary>
    ''' Each entry is drawn at its x offset and y 0 of its label, in kolor1wszejLitery with the
    ''' column font, on top of the letter the label already shows. The offsets count from the
    ''' start of the text, which a right-aligned label (wysrodkowanie 1) puts at its width minus
    ''' the text's width.
    ''' </summary>
    Private Sub rysowanieLiter()

        For i As Integer = 0 To listaczerwona.Count - 1
            ' Drawing goes straight onto the label and nothing keeps it, so the label's next
            ' repaint erases it.
            Dim G As System.Drawing.Graphics = listaLabeli(listaczerwona.Item(i).Item2).CreateGraphics
            Dim x As Integer = listaczerwona.Item(i).Item3
            If Form1.wysrodkowanie = 1 Then x = x + listaLabeli(listaczerwona.Item(i).Item2).Width - TextRenderer.MeasureText(listaLabeli(listaczerwona.Item(i).Item2).Text, Form1.PublicFontKolumna).Width
            TextRenderer.DrawText(G, listaczerwona.Item(i).Item1, Form1.PublicFontKolumna, New Point(x, 0), Form1.kolor1wszejLitery)
            G.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Letters appear only while Timer1 runs, which Panel6 controls.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        rysowanieLiter()
    End Sub

    Private Sub Panel7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel7.MouseClick

        ' The reader closes (saving its width), then Tahistoskop is shown and Form1 is brought to
        ' the front.
        Close()
        Tahistoskop.Show()
        Form1.BringToFront()
    End Sub

    Private Sub Panel4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panel4.DragEnter

        ' Only text is accepted; other data leaves the effect at None, so no drop happens.
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then
            e.Effect = DragDropEffects.All
        End If

    End Sub

    Private Sub Panel4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panel4.DragDrop
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then

            Dim tekst As String = e.Data.GetData(DataFormats.StringFormat)

            If tekst.Length = 0 Then Exit Sub

            ' Form1.listaslow is cleared as well, though only listaslow2 is refilled below.
            Form1.listaslow.Clear()
            Form1.listaslow2.Clear()
            ' Each of . : ! ? , gets a space after it, so "a.b" becomes "a. b" and splits into two
            ' words; a space before the mark is removed only when there is one on both sides.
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
            ' Line breaks, tabs and other control characters become spaces.
            tekst = Replace(tekst, vbLf, " ")
            tekst = Replace(tekst, vbBack, " ")
            tekst = Replace(tekst, vbCr, " ")
            tekst = Replace(tekst, vbCrLf, " ")
            tekst = Replace(tekst, vbFormFeed, " ")
            tekst = Replace(tekst, vbCrLf, " ")
            tekst = Replace(tekst, vbNullChar, " ")
            tekst = Replace(tekst, vbTab, " ")
            tekst = Replace(tekst, vbVerticalTab, " ")
            ' These passes do not shorten every run of spaces, but the empty pieces from Split are
            ' skipped below. For example, "Ala,ma  kota." becomes "Ala, ma kota. " and gives
            ' "Ala,", "ma" and "kota.".
            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")

            Dim listaTemp As String() = tekst.Split(" ")
            Dim slowo As String = ""

            For o = 0 To listaTemp.Length - 1 Step 1
                ' If the drop held only spaces, the list ends up empty: maxSzer keeps its value,
                ' testStron returns 1 and buduj leaves every label empty.
                If Not listaTemp(o).Length = 0 Then
                    Form1.listaslow2.Add(listaTemp(o).ToString)
                End If
            Next

            ' The widest word is measured again, and the window widens when a new word would not
            ' fit.
            maximumszerokosc()

            'Dostosuj wielkość formy do największego słowa (powstaje crash jeżeli length jest ujemny.)
            If Width < maxSzer + 130 Then Width = maxSzer + 130

            Panel4.BackColor = Form1.kolorTla
            TableLayoutPanel1.BackColor = Form1.kolorTla
            TableLayoutPanel2.BackColor = Form1.kolorTla
            TableLayoutPanel3.BackColor = Form1.kolorTla

            Application.DoEvents()

            'Test stron.
            listaStron.Clear()
            ' Back to page 1 at word 0, with pages counted at the current width before the first
            ' page is built.
            listaStron.Add(0)
            iloscstro = testStron() 'w niej jest iloscstrony + 1
            znajdujesiena = 1
            Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString

            liczydlo = 0
            buduj(liczydlo)
        End If

    End Sub

    ''' <summary>
    ''' Public entry for callers: parses tekst2 the same way as a drop and shows the result from
    ''' page 1.
    ''' </summary>
    Public Sub REORGANICACJA(ByVal tekst2 As String)

        'Czyszczenie oraz segregowanie wprowadzonego tekstu.
        Dim tekst As String = tekst2
        ' Empty text returns before anything changes, so the current words and page stay.
        If tekst.Length = 0 Then Exit Sub

        Form1.listaslow.Clear()
        Form1.listaslow2.Clear()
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
        tekst = Replace(tekst, vbCrLf, " ")
        tekst = Replace(tekst, vbNullChar, " ")
        tekst = Replace(tekst, vbTab, " ")
        tekst = Replace(tekst, vbVerticalTab, " ")
        tekst = Replace(tekst, "  ", " ")
        tekst = Replace(tekst, "   ", " ")

        Dim listaTemp As String() = tekst.Split(" ")
        Dim slowo As String = ""

        For o = 0 To listaTemp.Length - 1 Step 1
            If Not listaTemp(o).Length = 0 Then
                Form1.listaslow2.Add(listaTemp(o).ToString)
            End If
        Next

        maximumszerokosc()

        'Dostosuj wielkość formy do największego słowa (powstaje crash jeżeli length jest ujemny.)
        If Width < maxSzer + 130 Then Width = maxSzer + 130

        Panel4.BackColor = Form1.kolorTla
        TableLayoutPanel1.BackColor = Form1.kolorTla
        TableLayoutPanel2.BackColor = Form1.kolorTla
        TableLayoutPanel3.BackColor = Form1.kolorTla

        Application.DoEvents()

        'test stron
        listaStron.Clear()
        listaStron.Add(0)
        iloscstro = testStron() 'w niej jest iloscstrony + 1
        znajdujesiena = 1
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString

        liczydlo = 0
        buduj(liczydlo)

    End Sub

    ''' <summary>
    ''' Attached to every line label in reader_Load, so a drag over a line accepts text as Panel4
    ''' does.
    ''' </summary>
    Private Sub lab_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        If e.Data.GetDataPresent(DataFormats.StringFormat) Then
            e.Effect = DragDropEffects.All
        End If

    End Sub


    ''' <summary>
    ''' Same parsing and reset as Panel4_DragDrop, for drops that land on a line label.
    ''' </summary>
    Private Sub lab_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then

            Dim tekst As String = e.Data.GetData(DataFormats.StringFormat)

            If tekst.Length = 0 Then Exit Sub

            Form1.listaslow.Clear()
            Form1.listaslow2.Clear()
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
            tekst = Replace(tekst, vbCrLf, " ")
            tekst = Replace(tekst, vbNullChar, " ")
            tekst = Replace(tekst, vbTab, " ")
            tekst = Replace(tekst, vbVerticalTab, " ")
            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")

            Dim listaTemp As String() = tekst.Split(" ")
            Dim slowo As String = ""

            For o = 0 To listaTemp.Length - 1 Step 1
                If Not listaTemp(o).Length = 0 Then
                    Form1.listaslow2.Add(listaTemp(o).ToString)
                End If
            Next

            maximumszerokosc()

            'Dostosuj wielkość formy do największego słowa (powstaje crash jeżeli length jest ujemny.)
            If Width < maxSzer + 130 Then Width = maxSzer + 130

            Panel4.BackColor = Form1.kolorTla
            TableLayoutPanel1.BackColor = Form1.kolorTla
            TableLayoutPanel2.BackColor = Form1.kolorTla
            TableLayoutPanel3.BackColor = Form1.kolorTla

            Application.DoEvents()

            'Test stron.
            listaStron.Clear()
            listaStron.Add(0)
            iloscstro = testStron() 'w niej jest iloscstrony + 1
            znajdujesiena = 1
            Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString

            liczydlo = 0
            buduj(liczydlo)

        End If
    End Sub

    ''' <summary>
    ''' Hovering Label4 darkens Panel1 behind it, and leaving restores it; Label5 and Panel2 below
    ''' work the same way.
    ''' </summary>
    Private Sub Label4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseEnter
        Panel1.BackColor = Color.Gray
    End Sub

    Private Sub Label4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave
        Panel1.BackColor = Color.DarkGray
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Panel2.BackColor = Color.Gray
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Panel2.BackColor = Color.DarkGray
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Stops at the last counted page.
        If znajdujesiena + 1 > iloscstro Then Exit Sub

        znajdujesiena += 1
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString
        ' Pushes the next page's start, taken from the last buduj, so Label5 can return to this
        ' page.
        listaStron.Add(licznikchwilowy)

        liczydlo = licznikchwilowy
        buduj(liczydlo)
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' A stack top of 0 means page 1, where there is nothing to go back to.
        If listaStron(listaStron.Count - 1) = 0 Then Exit Sub

        znajdujesiena -= 1
        Label2.Text = znajdujesiena.ToString & "/" & iloscstro.ToString

        ' Goes back to the previous page's start: a stack of [0, 40, 82] on page 3 gives liczydlo
        ' 40 and leaves [0, 40] on page 2.
        liczydlo = listaStron(listaStron.Count - 2)
        listaStron.RemoveAt(listaStron.Count - 1)

        buduj(liczydlo)
    End Sub
End Class
