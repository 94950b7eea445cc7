''' <summary>
''' Keeps a small topmost window in the bottom-right corner of the primary screen's working area. It
''' loads 19 settings lines from data\asystent.cfg into public fields; if the file is missing or
''' unreadable, UstawieniaFabryczne writes defaults and loads them instead. Text arrives by
''' drag-and-drop or by pasting from the clipboard. It is either passed to an open reader or
''' Tahistoskop form, or split into two word lists and then one of those forms is shown. Closing the
''' form writes the current fields back over the same lines through tworzNowyPlik.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' These initial values match the defaults that UstawieniaFabryczne writes, so the form behaves
    ''' the same before and after a reset.
    ''' </summary>
    Public kolorTla As Color = Color.Black
    Public interwal As Integer = 240
    ''' <summary>
    ''' The text splitter doubles this value to get the count of short words that are flushed as an
    ''' entry of their own; 0 turns that flushing off.
    ''' </summary>
    Public iloscSlow As Integer = 0
    Public kolorTekstu As Color = Color.White
    Public kolorKropki As Color = Color.Red
    Public kolor1wszejLitery As Color = Color.Red
    Public wielkoscKropki As Integer = 22

    Private fontName As String = "Arial"
    ''' <summary>
    ''' Declared as String, so the number is stored as text and converted back to a size when the
    ''' Font is built at the end of loading.
    ''' </summary>
    Private fontSize As String = 26
    ''' <summary>
    ''' tworzNowyPlik saves this Font's Name and Size, not fontName and fontSize, so a font change
    ''' is persisted only if this object is replaced.
    ''' </summary>
    Public PublicFont As Font = New Font("Arial", 26)
    Public PublicFontKolumna As Font = New Font("Arial", 26)
    Public wysokoscTah As Integer = 300
    Public readerwidth As Integer = 300
    ''' <summary>
    ''' Display entries in which words of one to three characters are joined to the following word;
    ''' cleared and refilled on each drop or paste.
    ''' </summary>
    Public listaslow As New List(Of String)
    ''' <summary>
    ''' Every non-empty word of the same text as a separate entry, in original order.
    ''' </summary>
    Public listaslow2 As New List(Of String)
    ''' <summary>
    ''' Chooses the form shown after new text is split: True shows reader, False shows Tahistoskop.
    ''' </summary>
    Public kolumnajakopierwsza As Boolean = False
    Public kolumna As Integer = 0
    Private fontNameKolumna As String = "Arial"
    Private fontSizeKolumna As String = 22
    Public wysrodkowanie As Integer = 0
    Public PodswietlajSlowaLiterowe As Integer
    Public PodswietlajIloscSlow As Integer = 1
    Public rodzajkropki As Integer = 0


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.TopMost = True
        Me.TopLevel = True
        Me.BringToFront()
        Me.ShowInTaskbar = False
        ' Size is set before Location because the location is computed from Me.Width and
        ' Me.Height; for example, a 1920x1040 working area puts the form at (1821, 940).
        Me.Size = New Size(99, 100)
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.Height)



        Dim fileReader As Integer

        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\asystent.cfg") Then
            Try
                ' Get a free file number & store it in a variable. 
                fileReader = FreeFile()

                ' Open the file for 'Input', so we can read from it 
                FileOpen(fileReader, My.Application.Info.DirectoryPath & "\data\asystent.cfg", OpenMode.Input)


                Do While Not EOF(fileReader)
                    Try
                        ' Read a string from the file & store it in a variable. 
                        Dim FileLine As String = LineInput(fileReader)
                        Dim kolor As String()

                        ' argb дял цвета
                        kolor = FileLine.Split(",")

                        Dim r, g, b As Byte

                        ' Convert.ToByte throws for non-numeric text or values outside 0-255, and
                        ' a missing component throws on the array index; both reach the inner
                        ' Catch.
                        r = Convert.ToByte(kolor(0))
                        g = Convert.ToByte(kolor(1))
                        b = Convert.ToByte(kolor(2))
                        kolorTla = Color.FromArgb(r, g, b)

                        ' LineInput returns a String, which is converted implicitly to Integer
                        ' here; non-numeric text throws, and reading past the end of a short file
                        ' also throws.
                        interwal = LineInput(fileReader)

                        iloscSlow = LineInput(fileReader)

                        Dim kolorT As String = LineInput(fileReader)
                        Dim kolorTextarray As String() = kolorT.Split(",")
                        r = Convert.ToByte(kolorTextarray(0))
                        g = Convert.ToByte(kolorTextarray(1))
                        b = Convert.ToByte(kolorTextarray(2))
                        kolorTekstu = Color.FromArgb(r, g, b)


                        Dim kolorK As String = LineInput(fileReader)
                        Dim kolorKArray As String() = kolorK.Split(",")
                        r = Convert.ToByte(kolorKArray(0))
                        g = Convert.ToByte(kolorKArray(1))
                        b = Convert.ToByte(kolorKArray(2))
                        kolorKropki = Color.FromArgb(r, g, b)


                        Dim kolor1 As String = LineInput(fileReader)
                        Dim kolor1array As String() = kolor1.Split(",")
                        r = Convert.ToByte(kolor1array(0))
                        g = Convert.ToByte(kolor1array(1))
                        b = Convert.ToByte(kolor1array(2))
                        kolor1wszejLitery = Color.FromArgb(r, g, b)

                        wielkoscKropki = LineInput(fileReader)
                        fontName = LineInput(fileReader)
                        fontSize = LineInput(fileReader)
                        wysokoscTah = LineInput(fileReader)
                        readerwidth = LineInput(fileReader)
                        ' Parses the text "True" or "False", which is what StreamWriter.WriteLine
                        ' writes for a Boolean.
                        kolumnajakopierwsza = LineInput(fileReader)
                        kolumna = LineInput(fileReader)
                        fontNameKolumna = LineInput(fileReader)
                        fontSizeKolumna = LineInput(fileReader)
                        wysrodkowanie = LineInput(fileReader)
                        PodswietlajSlowaLiterowe = LineInput(fileReader)
                        PodswietlajIloscSlow = LineInput(fileReader)
                        rodzajkropki = LineInput(fileReader)



                    Catch ex As Exception
                        ' The file is closed before it is deleted. Deletion matters because
                        ' UstawieniaFabryczne opens its writer in append mode, so without it the
                        ' defaults would be written after the bad lines.
                        FileClose(fileReader)
                        Dim filePath As String = My.Application.Info.DirectoryPath & "\data\asystent.cfg"
                        Dim usun As New System.IO.FileInfo(filePath)
                        usun.Delete()
                        UstawieniaFabryczne()
                        ' The file is closed now: reading on would reset a second time.
                        Exit Do
                    End Try
                    ' if there is probem reset data and create new file

                Loop

                FileClose(fileReader)

            Catch ex As Exception
                ' Handles failures outside the per-line parsing, such as opening the file; unlike
                ' the inner handler, it resets without deleting the file first.
                FileClose(fileReader)
                UstawieniaFabryczne()
            End Try


        Else


            UstawieniaFabryczne()

        End If

        ' Runs after every branch, so the fonts reflect whichever values were loaded last; the
        ' text in fontSize converts to the size.
        PublicFont = New Font(fontName, fontSize)
        PublicFontKolumna = New Font(fontNameKolumna, fontSizeKolumna)

    End Sub

    ''' <summary>
    ''' Writes the default settings and then reads them back with the same parsing as Form1_Load, so
    ''' every field ends up holding a default. The data folder must already exist, because
    ''' File.Create throws when the directory is missing.
    ''' </summary>
    Sub UstawieniaFabryczne()

        Dim strFilePath As String = My.Application.Info.DirectoryPath & "\data\"
        Dim strFileName As String = "asystent.cfg"
        If IO.File.Exists(strFilePath & strFileName) = False Then
            IO.File.Create(strFilePath & strFileName).Dispose()
        End If

        ' The True argument appends. When the file was just created, the defaults are its whole
        ' content; if it still holds lines, the read loop below parses those older lines first.
        Dim putons As New System.IO.StreamWriter(strFilePath & strFileName, True)

        putons.WriteLine("0,0,0")
        ' Math.Floor(240) returns 240, which is written as the text "240".
        putons.WriteLine(Math.Floor(240))
        putons.WriteLine(0)
        putons.WriteLine("255,255,255")
        putons.WriteLine("255,0,0")
        putons.WriteLine("255,0,0")
        putons.WriteLine(22)
        putons.WriteLine("Arial")
        putons.WriteLine(26)
        putons.WriteLine(300)
        putons.WriteLine(300)
        putons.WriteLine(False)
        putons.WriteLine(0)
        putons.WriteLine("Arial")
        putons.WriteLine(22)
        putons.WriteLine(0)
        putons.WriteLine(3)
        putons.WriteLine(1)
        putons.WriteLine(0)
        putons.Close()

        Dim fileReader As Integer
        fileReader = FreeFile()
        FileOpen(fileReader, My.Application.Info.DirectoryPath & "\data\asystent.cfg", OpenMode.Input)



        ' A failure here shows a message instead of resetting again, so this method never calls
        ' itself.
        Do While Not EOF(fileReader)
            Try
                Dim FileLine As String = LineInput(fileReader)
                Dim kolor As String()

                ' argb дял цвета
                kolor = FileLine.Split(",")

                Dim r, g, b As Byte

                r = Convert.ToByte(kolor(0))
                g = Convert.ToByte(kolor(1))
                b = Convert.ToByte(kolor(2))
                kolorTla = Color.FromArgb(r, g, b)

                interwal = LineInput(fileReader)

                iloscSlow = LineInput(fileReader)

                Dim kolorT As String = LineInput(fileReader)
                Dim kolorTextarray As String() = kolorT.Split(",")
                r = Convert.ToByte(kolorTextarray(0))
                g = Convert.ToByte(kolorTextarray(1))
                b = Convert.ToByte(kolorTextarray(2))
                kolorTekstu = Color.FromArgb(r, g, b)


                Dim kolorK As String = LineInput(fileReader)
                Dim kolorKArray As String() = kolorK.Split(",")
                r = Convert.ToByte(kolorKArray(0))
                g = Convert.ToByte(kolorKArray(1))
                b = Convert.ToByte(kolorKArray(2))
                kolorKropki = Color.FromArgb(r, g, b)


                Dim kolor1 As String = LineInput(fileReader)
                Dim kolor1array As String() = kolor1.Split(",")
                r = Convert.ToByte(kolor1array(0))
                g = Convert.ToByte(kolor1array(1))
                b = Convert.ToByte(kolor1array(2))
                kolor1wszejLitery = Color.FromArgb(r, g, b)

                wielkoscKropki = LineInput(fileReader)
                fontName = LineInput(fileReader)
                fontSize = LineInput(fileReader)
                wysokoscTah = LineInput(fileReader)
                readerwidth = LineInput(fileReader)
                kolumnajakopierwsza = LineInput(fileReader)
                kolumna = LineInput(fileReader)
                fontNameKolumna = LineInput(fileReader)
                fontSizeKolumna = LineInput(fileReader)
                wysrodkowanie = LineInput(fileReader)
                PodswietlajSlowaLiterowe = LineInput(fileReader)
                PodswietlajIloscSlow = LineInput(fileReader)
                rodzajkropki = LineInput(fileReader)
            Catch ex As Exception
                MsgBox("problem")
            End Try

        Loop
        FileClose(fileReader)
        PublicFont = New Font(fontName, fontSize)
        PublicFontKolumna = New Font(fontNameKolumna, fontSizeKolumna)
    End Sub

    ''' <summary>
    ''' Rewrites the settings file in place: it reads the existing lines, replaces indexes 0 through
    ''' 18 with the current field values and writes the array back. The file must exist with at
    ''' least 19 lines, or ReadAllLines or the indexing throws; Form1_FormClosing catches that. Any
    ''' lines past the 19th are kept.
    ''' </summary>
    Friend Sub tworzNowyPlik()

        Dim strFilePath As String = My.Application.Info.DirectoryPath & "\data\asystent.cfg"
        Dim strFileName As String = "asystent.cfg"

        Dim zmiennabezdupy0 As String()
        zmiennabezdupy0 = System.IO.File.ReadAllLines(strFilePath)

        ' argb дял цвета
        Dim b, g, r As Byte

        g = kolorTla.G
        b = kolorTla.B
        r = kolorTla.R
        ' Written in r,g,b order to match the loader's Color.FromArgb(r, g, b). Alpha is not
        ' stored, so colours reload fully opaque.
        zmiennabezdupy0(0) = r.ToString & "," & g.ToString & "," & b.ToString


        ' Integers assigned to String array elements become their decimal text, the form that the
        ' loader converts back.
        zmiennabezdupy0(1) = interwal
        zmiennabezdupy0(2) = iloscSlow

        g = kolorTekstu.G
        b = kolorTekstu.B
        r = kolorTekstu.R
        zmiennabezdupy0(3) = r.ToString & "," & g.ToString & "," & b.ToString


        g = kolorKropki.G
        b = kolorKropki.B
        r = kolorKropki.R
        zmiennabezdupy0(4) = r.ToString & "," & g.ToString & "," & b.ToString


        g = kolor1wszejLitery.G
        b = kolor1wszejLitery.B
        r = kolor1wszejLitery.R
        zmiennabezdupy0(5) = r.ToString & "," & g.ToString & "," & b.ToString



        zmiennabezdupy0(6) = wielkoscKropki
        zmiennabezdupy0(7) = PublicFont.Name
        ' Font.Size is a Single, for example 26 becomes "26"; when loading, it goes into the
        ' String field fontSize and on into New Font.
        zmiennabezdupy0(8) = PublicFont.Size
        zmiennabezdupy0(9) = wysokoscTah
        zmiennabezdupy0(10) = readerwidth
        zmiennabezdupy0(11) = kolumnajakopierwsza
        zmiennabezdupy0(12) = kolumna
        zmiennabezdupy0(13) = PublicFontKolumna.Name
        zmiennabezdupy0(14) = PublicFontKolumna.Size
        zmiennabezdupy0(15) = wysrodkowanie
        zmiennabezdupy0(16) = PodswietlajSlowaLiterowe
        zmiennabezdupy0(17) = PodswietlajIloscSlow
        zmiennabezdupy0(18) = rodzajkropki

        System.IO.File.WriteAllLines(strFilePath, zmiennabezdupy0)

    End Sub

    ''' <summary>
    ''' Handles every context-menu item and chooses the action from the Tag set in Form1_MouseUp: 1
    ''' settings, 2 close, 3 launch the external program, 4 paste, 5 hide to the tray.
    ''' </summary>
    Private Sub menuChoice2(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim item As ToolStripMenuItem = sender
        Dim n As Integer = item.Tag

        Select Case item.Tag
            Case 1
                Ustawienia.Show()

            Case 2
                ' Closing raises Form1_FormClosing, which saves the settings file.
                Me.Close()
            Case 3
                Try
                    ' Process.Start throws if the program is not next to this executable. The user
                    ' is then offered the download window.
                    ' Path.Combine: under Mono the program's folder is taken from the path given here.
                    Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "RaldeRa up.exe"))
                Catch ex As Exception
                    ' The Polish message reports that the external program was not found and asks
                    ' whether to add it; Yes opens the aktualizacja form.
                    Dim result2 As DialogResult = MessageBox.Show("Nie wykryto zainstalowanego programu RaldeRa up. Czy chcesz dodać do swojego programu zestaw RaldeRa up?", "Uwaga!", MessageBoxButtons.YesNo)
                    If result2 = System.Windows.Forms.DialogResult.Yes Then
                        aktualizacja.Show()
                    Else
                    End If

                End Try


            Case 4
                Wklej()


            Case 5
                ' Hides the form and shows the tray icon with a balloon tip;
                ' NotifyIcon1_MouseClick reverses both steps.
                Me.Hide()
                NotifyIcon1.Visible = True
                NotifyIcon1.ShowBalloonTip(2, "Asystent został ukryty.", "Aby przywrócić jego działanie kliknij tą ikonkę.", ToolTipIcon.Info)

        End Select

    End Sub

    Private Sub Form1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        ' A new ContextMenuStrip is built on every right-click. Each item's Tag ties it to a case
        ' in menuChoice2.
        If e.Button = MouseButtons.Right Then
            '' контекстное меню вызывается по нажатию правой кнопки

            Dim menuStrip As New ContextMenuStrip

            Dim addItem As ToolStripItem

            addItem = menuStrip.Items.Add("Uruchom RaldeRa Up")
            addItem.Tag = 3
            AddHandler addItem.Click, AddressOf menuChoice2


            addItem = menuStrip.Items.Add("Ustawienia")
            addItem.Tag = 1
            AddHandler addItem.Click, AddressOf menuChoice2


            menuStrip.Items.Add("-")


            addItem = menuStrip.Items.Add("Wklej")
            addItem.Tag = 4
            AddHandler addItem.Click, AddressOf menuChoice2


            menuStrip.Items.Add("-")

            addItem = menuStrip.Items.Add("Ukryj program")
            addItem.Tag = 5
            AddHandler addItem.Click, AddressOf menuChoice2

            addItem = menuStrip.Items.Add("Zamknij asystenta")
            addItem.Tag = 2
            AddHandler addItem.Click, AddressOf menuChoice2

            ' Subtracts the strip's width and height, plus 23 more pixels vertically, so the menu
            ' opens up and to the left of the click point.
            Dim punkt As Point = New Point(e.Location.X - menuStrip.Width, e.Location.Y - menuStrip.Height - 23)
            menuStrip.Show(Me, punkt)


        End If


    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only string data gets a drop effect; other data leaves the effect at None, so the drop
        ' is not accepted.
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then e.Effect = DragDropEffects.All
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then
            ' If a reader or Tahistoskop form is already open, the raw text goes to that form and
            ' the lists here are left untouched; text is split here only when neither form is
            ' open.
            If Application.OpenForms().OfType(Of reader).Any Then
                reader.REORGANICACJA(CStr(e.Data.GetData(DataFormats.StringFormat)))
            ElseIf Application.OpenForms().OfType(Of Tahistoskop).Any Then
                Tahistoskop.Reorganizacja(CStr(e.Data.GetData(DataFormats.StringFormat)))
            Else
                Dim slowo As String
                slowo = CStr(e.Data.GetData(DataFormats.StringFormat))

                ' Empty text is ignored, and the previous word lists are kept.
                If slowo.Length = 0 Then
                Else

                    listaslow.Clear()
                    listaslow2.Clear()

                    ' Each pair of replacements leaves a space after every punctuation mark, so
                    ' words joined by it are split apart. For example "end.Next" becomes "end.
                    ' Next" and "3.5" becomes "3. 5", while "a . b" becomes "a.  b" with a double
                    ' space.
                    slowo = Replace(slowo, " . ", ". ")
                    slowo = Replace(slowo, ".", ". ")
                    slowo = Replace(slowo, " : ", ": ")
                    slowo = Replace(slowo, ":", ": ")
                    slowo = Replace(slowo, " ! ", "! ")
                    slowo = Replace(slowo, "!", "! ")
                    slowo = Replace(slowo, " ? ", "? ")
                    slowo = Replace(slowo, "?", "? ")
                    slowo = Replace(slowo, " , ", ", ")
                    slowo = Replace(slowo, ",", ", ")


                    ' Line breaks and control characters become spaces. vbCr and vbLf are replaced
                    ' before vbCrLf, so a CR LF pair becomes two spaces.
                    slowo = Replace(slowo, vbLf, " ")
                    slowo = Replace(slowo, vbBack, " ")
                    slowo = Replace(slowo, vbCr, " ")
                    slowo = Replace(slowo, vbCrLf, " ")
                    slowo = Replace(slowo, vbFormFeed, " ")
                    slowo = Replace(slowo, vbCrLf, " ")
                    slowo = Replace(slowo, vbNullChar, " ")
                    slowo = Replace(slowo, vbTab, " ")
                    slowo = Replace(slowo, vbVerticalTab, " ")
                    ' Each Replace is one non-overlapping pass, so four spaces shrink to two and
                    ' some runs survive. The empty strings that Split then produces are skipped by
                    ' both loops below.
                    slowo = Replace(slowo, "  ", " ")
                    slowo = Replace(slowo, "   ", " ")

                    Dim slowaarray() As String
                    slowaarray = slowo.Split(" ")

                    Dim niechcemydodaj As String
                    niechcemydodaj = ""

                    Dim akumulator As Integer
                    ' The number of short words held before they are flushed as an entry of their
                    ' own; with iloscSlow = 0, short words wait for the next longer word.
                    akumulator = 2 * iloscSlow

                    Dim n As Integer
                    Dim slowaakumulacja() As String

                    ' Builds listaslow: words of 1-3 characters are held and attached to the next
                    ' longer word. Example with iloscSlow = 1 (akumulator 2) and "a to jest kot
                    ' domowy": "a to " (flushed on count), "jest", "kot domowy". Short words still
                    ' held at the end of the text form the last entry.
                    For n = 0 To slowaarray.Length - 1

                        If slowaarray(n).Length = 0 Then

                        Else

                            If (slowaarray(n).Length > 0) And (slowaarray(n).Length <= 3) Then
                                niechcemydodaj = niechcemydodaj & slowaarray(n) & " "
                                If akumulator <> 0 Then
                                    ' Counts the held words by splitting the buffer without its
                                    ' trailing space.
                                    slowaakumulacja = RTrim(niechcemydodaj).Split(" ")
                                    If slowaakumulacja.Length = akumulator Then

                                        ' The flushed entry keeps its trailing space, and the
                                        ' buffer starts empty again.
                                        listaslow.Add(niechcemydodaj.ToString)
                                        niechcemydodaj = ""

                                    End If
                                End If

                            Else

                                If niechcemydodaj.Length > 0 Then
                                    ' Held short words are put in front of the longer word, so "do
                                    ' " plus "domu" gives the single entry "do domu".
                                    listaslow.Add((niechcemydodaj & slowaarray(n)).ToString)

                                Else
                                    listaslow.Add(slowaarray(n))
                                End If
                                niechcemydodaj = ""

                            End If

                        End If

                    Next
                    ' Short words left over at the end of the text become the last entry.
                    If niechcemydodaj.Length > 0 Then listaslow.Add(niechcemydodaj)

                    ' Builds the ungrouped list from the same tokens, skipping only empty ones.
                    For n1 = 0 To slowaarray.Length - 1
                        If slowaarray(n1).Length <> 0 Then
                            listaslow2.Add(slowaarray(n1).ToString)
                        Else

                        End If
                    Next


                    ' The chosen form is shown only after both lists are complete.
                    If kolumnajakopierwsza Then
                        reader.Show()
                    Else
                        Tahistoskop.Show()

                    End If


                    ' Brings this small window back above the form that was just shown.
                    Me.TopLevel = True
                    Me.BringToFront()

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving runs on every close. A failure shows the full exception text and the form still
    ''' closes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            tworzNowyPlik()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Fills the word lists from clipboard text in the same way as the drop handler's final branch.
    ''' Unlike that handler, it does not pass the text to an already open reader or Tahistoskop.
    ''' Clipboard.GetText returns an empty string when the clipboard holds no text, so the length
    ''' check below also covers that case.
    ''' </summary>
    Private Sub Wklej()

        Dim slowo As String

        slowo = Clipboard.GetText()

        If slowo.Length = 0 Then
        Else

            listaslow.Clear()
            listaslow2.Clear()

            slowo = Replace(slowo, " . ", ". ")
            slowo = Replace(slowo, ".", ". ")
            slowo = Replace(slowo, " : ", ": ")
            slowo = Replace(slowo, ":", ": ")
            slowo = Replace(slowo, " ! ", "! ")
            slowo = Replace(slowo, "!", "! ")
            slowo = Replace(slowo, " ? ", "? ")
            slowo = Replace(slowo, "?", "? ")
            slowo = Replace(slowo, " , ", ", ")
            slowo = Replace(slowo, ",", ", ")


            ' As in the drop handler, line breaks and control characters become spaces so that
            ' words on adjacent lines stay apart.
            slowo = Replace(slowo, vbLf, " ")
            slowo = Replace(slowo, vbBack, " ")
            slowo = Replace(slowo, vbCr, " ")
            slowo = Replace(slowo, vbCrLf, " ")
            slowo = Replace(slowo, vbFormFeed, " ")
            slowo = Replace(slowo, vbCrLf, " ")
            slowo = Replace(slowo, vbNullChar, " ")
            slowo = Replace(slowo, vbTab, " ")
            slowo = Replace(slowo, vbVerticalTab, " ")
            slowo = Replace(slowo, "  ", " ")
            slowo = Replace(slowo, "   ", " ")

            Dim slowaarray() As String
            slowaarray = slowo.Split(" ")


            Dim niechcemydodaj As String
            niechcemydodaj = ""

            Dim akumulator As Integer
            akumulator = 2 * iloscSlow

            Dim n As Integer
            Dim slowaakumulacja() As String

            ' Words of one to three characters are treated as short. For example, with iloscSlow =
            ' 0, "w a do domu" becomes one entry, "w a do domu".
            For n = 0 To slowaarray.Length - 1


                If slowaarray(n).Length = 0 Then

                Else

                    If (slowaarray(n).Length > 0) And (slowaarray(n).Length <= 3) Then
                        niechcemydodaj = niechcemydodaj & slowaarray(n) & " "

                        If akumulator <> 0 Then
                            slowaakumulacja = RTrim(niechcemydodaj).Split(" ")
                            ' With iloscSlow = 2 the limit is 4, so "i a w o z dom" yields "i a w
                            ' o " and then "z dom".
                            If slowaakumulacja.Length = akumulator Then

                                listaslow.Add(niechcemydodaj.ToString)
                                niechcemydodaj = ""

                            End If
                        End If

                    Else

                        If niechcemydodaj.Length > 0 Then
                            listaslow.Add((niechcemydodaj & slowaarray(n)).ToString)

                        Else
                            listaslow.Add(slowaarray(n))
                        End If
                        niechcemydodaj = ""

                    End If

                End If

            Next
            ' Leftover short words form the final entry, as in the drop handler.
            If niechcemydodaj.Length > 0 Then listaslow.Add(niechcemydodaj)

            For n1 = 0 To slowaarray.Length - 1
                If slowaarray(n1).Length <> 0 Then
                    listaslow2.Add(slowaarray(n1).ToString)
                Else

                End If
            Next


            ' As with a drop, kolumnajakopierwsza decides whether reader or Tahistoskop displays
            ' the new text.
            If kolumnajakopierwsza Then
                reader.Show()
            Else
                Tahistoskop.Show()

            End If

            ' Keeps the window above the display form it has just opened.
            Me.TopLevel = True
            Me.BringToFront()

        End If
    End Sub

    ''' <summary>
    ''' Restores the window hidden by menu choice 5 and removes the tray icon again.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        Me.Show()
        NotifyIcon1.Visible = False
    End Sub


End Class
