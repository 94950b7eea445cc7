' A Windows Forms user control acting as a reading library: it lists the text files found under
' the "Książki" folder beside the executable and shows each one's cover, details and word count.
' It also copies new files into that library and can delete or edit entries. Czytelnia_Load and
' odswierz scan the folder into two parallel collections: full paths in liskaKsiazek and display
' names in ListBox1. Selecting an entry writes its path into Forma_podstawowa.sciezkadoczytelnia,
' which the word counter, delete and edit handlers then read. Sibling files are found by swapping
' the path's last three characters for "jpg", "Jpeg" or "ini". After an add, wyborindexaAs lets
' odswierz reselect the new entry.
Imports System
Imports System.IO
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports org.apache.pdfbox.pdmodel
Imports org.apache.pdfbox.util
Imports System.Text

Public Class Czytelnia
    ''' <summary>
    ''' Handles both this control's own Resize and, once attached in the ParentChanged handler, the
    ''' parent's Resize, so the control keeps filling the parent's client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' The parent whose Resize event is currently hooked, kept so the handler can be removed when
    ''' the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Pins the control to the parent's left edge and makes it exactly as wide and tall as the
    ''' parent's client area; with no parent it leaves the size alone.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one. Without the removal, the
    ''' old parent would keep resizing this control and its event would keep a reference to it.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As System.Object, e As System.EventArgs) Handles Me.ParentChanged
        ' Detach from last parent's resize event                
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        ' Update _lastParent then reattach to the parent
        ' assuming its resize event if it's not Nothing.
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize

            ' resize to new parent
            resizeToParentWidth()
        End If
    End Sub

    Dim Md As New ImageMetadata

    Private Sub Czytelnia_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both lists are emptied first so a repeated load does not append duplicates and the two
        ' collections stay index-aligned.
        liskaKsiazek.Clear()
        Try
            ListBox1.Items.Clear()
        Catch ex As Exception
        End Try

        ' The "*.txt*" pattern picks up every file whose name contains ".txt" in any subfolder of
        ' the library. Each entry is one book, and its folder may also hold a cover and an .ini
        ' file.
        For Each ksiazka As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath + "\Książki", 
        FileIO.SearchOption.SearchAllSubDirectories, "*.txt*")
            ' The display name drops the last four characters, so "Lalka.txt" is shown as "Lalka".
            ' The full path goes into liskaKsiazek at the same index, which is how the selection
            ' handler maps a ListBox row back to its file.
            ListBox1.Items.Add(My.Computer.FileSystem.GetName(ksiazka).Substring(0, My.Computer.FileSystem.GetName(ksiazka).Length - 4))
            liskaKsiazek.Add(ksiazka)
        Next
        ' Selecting the first row fires SelectedIndexChanged, which fills in the cover, details
        ' and word count. An empty library leaves everything unselected.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the list the same way as the Load handler, then clears the cover and shows the
    ''' placeholder label. If wyborindexaAs holds a path that is still listed, that entry is
    ''' selected; otherwise the first row is. In VB a Nothing string equals "", so before any
    ''' selection or add nothing is selected at all.
    ''' </summary>
    Public Sub odswierz()
        liskaKsiazek.Clear()
        Try
            ListBox1.Items.Clear()
        Catch ex As Exception
        End Try

        For Each ksiazka As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath + "\Książki", 
        FileIO.SearchOption.SearchAllSubDirectories, "*.txt*")
            ListBox1.Items.Add(My.Computer.FileSystem.GetName(ksiazka).Substring(0, My.Computer.FileSystem.GetName(ksiazka).Length - 4))
            liskaKsiazek.Add(ksiazka)
        Next
        PictureBox1.BackgroundImage = Nothing
        Label4.Visible = True
        If wyborindexaAs <> "" Then
            If liskaKsiazek.Contains(wyborindexaAs) Then
                ListBox1.SelectedIndex = liskaKsiazek.IndexOf(wyborindexaAs)
            ElseIf ListBox1.Items.Count > 0 Then
                ListBox1.SelectedIndex = 0
            End If
        End If

    End Sub


    ''' <summary>
    ''' Full paths of the listed books. Index i here always belongs to ListBox1.Items(i), because
    ''' every fill adds to both in the same loop.
    ''' </summary>
    Dim liskaKsiazek As New List(Of String)

    ''' <summary>
    ''' Draws the decoded image into a new Bitmap so the file stream can be closed at once. A Bitmap
    ''' built straight from a file or stream keeps it open for the Bitmap's lifetime, which would
    ''' stop the cover being replaced or its folder being deleted. The copy takes the default 32-bit
    ''' format, since no Graphics can draw on an indexed one such as a greyscale JPEG's.
    ''' </summary>
    Private Shared Function SafeImageFromFile(ByVal path As String) As Bitmap
        Dim bmp As Bitmap = Nothing
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
            Using img As New Bitmap(fs)
                bmp = New Bitmap(img.Width, img.Height)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.DrawImage(img, Point.Empty)
                    g.Flush()
                End Using
            End Using
        End Using
        Return bmp
    End Function
    Dim bit_map As Bitmap

    ''' <summary>
    ''' Start and end of the last PDF-to-text conversion, used only to report how long it took.
    ''' </summary>
    Dim startTime As DateTime = Nothing
    Dim endTime As DateTime = Nothing
    Dim duration As TimeSpan

    ''' <summary>
    ''' True only when the selected book has a cover image; LinkLabel1 opens its text only in that
    ''' case.
    ''' </summary>
    Dim linkaktywny As Boolean

    ''' <summary>
    ''' Path of the book to reselect after odswierz rebuilds the list. It is set on every selection
    ''' and on every add.
    ''' </summary>
    Dim wyborindexaAs As String
    ''' <summary>
    ''' Fills the details panel for the selected book: path, word count, cover image and the text
    ''' fields from its .ini file.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Clearing ListBox1 raises this event with index -1, and the parallel list cannot be
        ' indexed with that value, so the handler returns early.
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        End If
        Try

            Label1.Text = liskaKsiazek(ListBox1.SelectedIndex)
            ' Must be set before the word count: for a PDF, ZmierzIloscSlow parses the file named
            ' in this shared field rather than the list entry.
            Forma_podstawowa.sciezkadoczytelnia = liskaKsiazek(ListBox1.SelectedIndex)
            Label3.Text = ZmierzIloscSlow().ToString + " słów"


            ' The cover path is the book path with its last three characters replaced.
            ' "...\Lalka\Lalka.txt" becomes "...\Lalka\Lalka.jpg", and the second branch tries
            ' "Lalka.Jpeg". Windows file names ignore case, so ".jpeg" files also match.
            If File.Exists(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "jpg") Then
                Label4.Visible = False


                ' SafeImageFromFile returns an in-memory copy, so the cover file stays unlocked
                ' and can later be replaced or deleted along with its folder.
                PictureBox1.BackgroundImage = SafeImageFromFile(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "jpg")
                Dim clsMetaData As New clsReadMetaData
                clsMetaData.ReadEXIFMetadata(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "jpg")
                linkaktywny = True

            ElseIf File.Exists(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "Jpeg") Then
                Label4.Visible = False

                PictureBox1.BackgroundImage = SafeImageFromFile(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "Jpeg")

                Dim clsMetaData As New clsReadMetaData
                clsMetaData.ReadEXIFMetadata(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "Jpeg")
                linkaktywny = True
            Else
                linkaktywny = False
                Label11.Text = "Brak"
                Label12.Text = "Brak"
                Label13.Text = "Brak"
                RichTextBox1.Text = ""
                LinkLabel1.Text = ""
                PictureBox1.BackgroundImage = Nothing
                Label4.Visible = True
            End If



            ' The .ini holds, one per line: three detail values shown in Label11 to Label13, a
            ' link shown in LinkLabel1, and any further lines. Those further lines are joined with
            ' single spaces into the description. The file is read in the system's default ANSI
            ' code page.
            If File.Exists(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "ini") Then
                Dim linie() As String

                linie = File.ReadAllLines(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "ini", System.Text.Encoding.Default)
                If linie.Length > 1 Then


                    Label11.Text = linie(0)
                    Label12.Text = linie(1)
                    Label13.Text = linie(2)
                    LinkLabel1.Text = linie(3)
                    RichTextBox1.Text = ""
                    For index = 4 To linie.Length - 1
                        RichTextBox1.Text += linie(index) + " "
                    Next
                End If
            End If
            wyborindexaAs = Forma_podstawowa.sciezkadoczytelnia
            ' An entry from the library has details that can be edited and is already stored, so
            ' the add button is disabled; Button2 reverses both settings for an outside file.
            GroupBox1.Enabled = True
            Button1.Enabled = False
        Catch ex As System.IndexOutOfRangeException
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the PDF with PDFBox and uses PDFTextStripper to return the text of all its pages. The
    ''' Finally block closes the document even if loading partly succeeded and extraction then
    ''' threw.
    ''' </summary>
    Private Shared Function parseUsingPDFBox(input As String) As String
        Dim doc As PDDocument = Nothing
        Try
            doc = PDDocument.load(input)
            Dim stripper As New PDFTextStripper()
            Return stripper.getText(doc)
        Finally
            If Not doc Is Nothing Then
                doc.close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Counts words in the selected book, with short words merged into the following word. Returns
    ''' 0 when the file is missing or its text is empty.
    ''' </summary>
    Private Function ZmierzIloscSlow() As Integer
        Dim linie As New List(Of String)
        Dim calyTekst As String = ""
        If File.Exists(liskaKsiazek(ListBox1.SelectedIndex)) Then
            ' A PDF is parsed with PDFBox. Any other file is read as text in the system ANSI code
            ' page.
            If Path.GetExtension(liskaKsiazek(ListBox1.SelectedIndex)).ToLower = ".pdf" Then
                calyTekst = parseUsingPDFBox(Forma_podstawowa.sciezkadoczytelnia)

            Else
                calyTekst = File.ReadAllText(liskaKsiazek(ListBox1.SelectedIndex), Encoding.Default)
            End If
        End If

        If calyTekst.Length = 0 Then
            Return 0
        End If

        ' Each punctuation mark is first stripped of a leading space and then given a trailing
        ' one. This way "koniec.Start" splits into two tokens instead of one.
        calyTekst = Replace(calyTekst, " . ", ". ")
        calyTekst = Replace(calyTekst, ".", ". ")

        calyTekst = Replace(calyTekst, " : ", ": ")
        calyTekst = Replace(calyTekst, ":", ": ")

        calyTekst = Replace(calyTekst, " ! ", "! ")
        calyTekst = Replace(calyTekst, "!", "! ")

        calyTekst = Replace(calyTekst, " ? ", "? ")
        calyTekst = Replace(calyTekst, "?", "? ")

        calyTekst = Replace(calyTekst, " , ", ", ")
        calyTekst = Replace(calyTekst, ",", ", ")

        ' Control characters and double quotes are deleted outright rather than turned into
        ' spaces.
        calyTekst = Replace(calyTekst, vbLf, "")
        calyTekst = Replace(calyTekst, vbBack, "")
        calyTekst = Replace(calyTekst, vbCr, "")
        calyTekst = Replace(calyTekst, vbCrLf, "")
        calyTekst = Replace(calyTekst, vbFormFeed, "")
        calyTekst = Replace(calyTekst, vbNewLine, "")
        calyTekst = Replace(calyTekst, vbNullChar, "")
        calyTekst = Replace(calyTekst, """", "")
        calyTekst = Replace(calyTekst, vbTab, "")
        calyTekst = Replace(calyTekst, vbVerticalTab, "")

        ' Removes runs of spaces so that Split produces fewer empty tokens.
        calyTekst = Replace(calyTekst, "  ", " ")
        calyTekst = Replace(calyTekst, "   ", " ")

        ' From here on, each element of linie is one counted unit, and the function's result is
        ' how many there are.
        Dim slowa() As String = calyTekst.Split(" "c)
        Dim poprzednik As String = ""
        linie.Clear()
        ' A word of up to three characters, with nothing pending, is held in poprzednik and
        ' counted together with the next word. For "to jest dom": "to" is held, "jest" yields "to
        ' jest", and "dom" is last, giving 2. An empty token also counts as short, but holding ""
        ' leaves nothing pending, so empty tokens add nothing unless they come last.
        For index = 0 To slowa.Length - 1

            ' The last token is always counted, joined to a pending short word if there is one.
            If index = slowa.Length - 1 Then 'to jest ostatnie slowo
                If poprzednik <> "" Then
                    linie.Add(poprzednik + " " + slowa(index))
                    poprzednik = ""
                Else
                    linie.Add(slowa(index))
                End If


            Else
                If slowa(index).Length <= 3 And poprzednik = "" Then
                    poprzednik = slowa(index).ToString
                Else
                    If poprzednik <> "" Then
                        linie.Add(poprzednik + " " + slowa(index))
                        poprzednik = ""
                    Else
                        linie.Add(slowa(index))
                    End If
                End If
            End If
        Next

        Return linie.Count
    End Function

    ''' <summary>
    ''' Opens the library folder in the shell's file browser and minimises the main form so the
    ''' folder window is visible.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Process.Start(My.Application.Info.DirectoryPath + "\Książki")
        Forma_podstawowa.WindowState = FormWindowState.Minimized
    End Sub


    ''' <summary>
    ''' Lets the user pick a PDF or text file from outside the library. The file is not copied yet:
    ''' its path becomes the shared current path, the details panel is disabled, and the add button
    ''' (Button1) is enabled.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        WczytajDane.Filter = "PDF Files (*.pdf)|*.pdf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        Try
            With WczytajDane
                ' The dialog is owned by the parent control so it appears above the host form.
                If .ShowDialog(Me.Parent) = Windows.Forms.DialogResult.OK Then
                    Forma_podstawowa.sciezkadoczytelnia = .FileName
                    Label1.Text = Forma_podstawowa.sciezkadoczytelnia

                    GroupBox1.Enabled = False
                    Button1.Enabled = True


                    If Path.GetExtension(Forma_podstawowa.sciezkadoczytelnia).ToLower = ".pdf" Then
                        MsgBox("Wybrano plik w formacie PDF. Aby móc go otworzyć w programie RaldeRa up będzie konieczna jego konwersja do pliku TXT, która może zająć trochę czasu. Jeśli będziesz wracał do pozycji, zaleca się, jej dodanie do biblioteczki wtedy taka konwersja następuje jednorazowo.")
                    End If
                End If

            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Brings Menu_glowne's Panel1 to the front and plays a sound file from the data\sounds folder.
    ''' </summary>
    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles Label7.Click
        Menu_glowne.Panel1.BringToFront()
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5267_hifi.wav")
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim img As Image = Image.FromFile(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "jpg")
    End Sub

    ''' <summary>
    ''' LinkLabel1's text is launched through the shell, which opens it with whatever program
    ''' handles it, such as a browser for a web address.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If linkaktywny Then
            Process.Start(LinkLabel1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Plays a sound, calls Forma_podstawowa.blokada, resets Menu_glowne._encoder to 0, and shows
    ''' CzytelniaForm inside the main form. TopLevel must be set to False before a Form is added to
    ''' another control's Controls collection.
    ''' </summary>
    Private Sub Label14_Click(sender As System.Object, e As System.EventArgs) Handles Label14.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Forma_podstawowa.blokada()
        Menu_glowne._encoder = 0
        CzytelniaForm.TopLevel = False
        Forma_podstawowa.Controls.Add(CzytelniaForm)
        CzytelniaForm.Show()
    End Sub

    ''' <summary>
    ''' Adds the file chosen through Button2 to the library. It goes into a folder named after the
    ''' file, or a timestamped variant of it, under "Książki". The user is then sent to the details
    ''' form or the list is refreshed.
    ''' </summary>
    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim result = MessageBox.Show("Czy chcesz dodać wskazany plik do swojej czytelni?", "Uwaga!", MessageBoxButtons.YesNo)
        If result = System.Windows.Forms.DialogResult.Yes Then 'kopiowanie pliku do programu - to jest tymczasowe
            If Path.GetExtension(Forma_podstawowa.sciezkadoczytelnia).ToLower = ".pdf" Then
                MsgBox("Wybrano plik PDF, zaraz nastąpi jego konwersja do pliku txt. Cierpliwości i nie wyłączaj programu, w zależności od wielkości takiego pliku konwersja może zająć trochę czasu. Zostaniesz poinformowany, gdy konwersja zostanie ukończona.")

                ' The conversion runs on the UI thread, so the wait cursor is the only sign of
                ' progress. The measured time is shown in minutes rounded to one decimal, for
                ' example 90 seconds gives 1.5.
                startTime = DateTime.Now()
                Me.Cursor = Cursors.WaitCursor
                Dim pdfText As String = parseUsingPDFBox(Forma_podstawowa.sciezkadoczytelnia)
                endTime = DateTime.Now()
                duration = endTime - startTime
                Me.Cursor = Cursors.Default
                MsgBox("Konwersja została ukończona powodzeniem i trwała: " + Math.Round(duration.TotalMinutes, 1).ToString + " min.")

                ' The PDF and its extracted text are written only when the folder does not exist
                ' yet. The .txt is what the library scan lists; the copied PDF sits beside it.
                If Not Directory.Exists(My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)) Then
                    Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia))
                    My.Computer.FileSystem.CopyFile(Forma_podstawowa.sciezkadoczytelnia, My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia))


                    Dim sciezkatxt As String = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + ".txt"

                    File.WriteAllText(sciezkatxt, pdfText, System.Text.Encoding.Default)

                    Dim resultdokuj = MessageBox.Show("Czy chcesz wpisać dane o autorze i opis swojej książki?", "Uwaga!", MessageBoxButtons.YesNo)

                    ' Records the new book's .txt path so odswierz can select the added book.
                    wyborindexaAs = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + ".txt"

                    ' Yes opens dodajObrazekDoCzytelni pointed at the new folder, prefilled with
                    ' the file's base name, and hides the main form. No refreshes the list
                    ' immediately.
                    If resultdokuj = Windows.Forms.DialogResult.Yes Then
                        dodajObrazekDoCzytelni.Show()
                        dodajObrazekDoCzytelni.targetFolder = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                        dodajObrazekDoCzytelni.nazwa = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)


                        dodajObrazekDoCzytelni.TextBox1.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                        dodajObrazekDoCzytelni.TextBox2.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                        Forma_podstawowa.Hide()

                    Else
                        odswierz()
                    End If

                Else
                End If
            Else
                ' A non-PDF file is copied unchanged into its own folder, so only .txt files
                ' appear in the list afterwards.
                If Not Directory.Exists(My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)) Then
                    Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia))
                    My.Computer.FileSystem.CopyFile(Forma_podstawowa.sciezkadoczytelnia, My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia))
                    Dim resultdokuj = MessageBox.Show("Czy chcesz wpisać dane o autorze i opis swojej książki?", "Uwaga!", MessageBoxButtons.YesNo)

                    wyborindexaAs = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + ".txt"

                    If resultdokuj = Windows.Forms.DialogResult.Yes Then
                        dodajObrazekDoCzytelni.Show()
                        dodajObrazekDoCzytelni.targetFolder = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                        dodajObrazekDoCzytelni.nazwa = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)


                        dodajObrazekDoCzytelni.TextBox1.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                        dodajObrazekDoCzytelni.TextBox2.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                        Forma_podstawowa.Hide()

                    Else
                        odswierz()
                    End If
                Else
                    ''dodany folder ze zmienioną nazwą
                    Dim datainfolderzek As String = Now.ToString("yyyyMMdd") + TimeOfDay.ToString("hmmss")


                    ' If the suffixed target path would exceed 248 characters, the user is asked
                    ' for a shorter folder name, and the file is copied there instead.
                    If (My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + " - " + datainfolderzek + "\" + Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia)).Length > 248 Then
                        'To jest dziwna sytuacja gdy mamy poprostu za cieżki plik
                        'Trzeba pozwolić na znalezienie krótszej sciezki
                        Dim nowanazwa = InputBox("Tytuł twojej pozycjii jest zbyt dłubi, musisz go zmienić.", "Uwaga!")
                        Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\Książki\" + nowanazwa)
                        My.Computer.FileSystem.CopyFile(Forma_podstawowa.sciezkadoczytelnia, My.Application.Info.DirectoryPath + "\Książki\" + nowanazwa + "\" + Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia))

                        Dim resultdokuj = MessageBox.Show("Czy chcesz wpisać dane o autorze i opis swojej książki?", "Uwaga!", MessageBoxButtons.YesNo)

                        wyborindexaAs = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + ".txt"

                        If resultdokuj = Windows.Forms.DialogResult.Yes Then
                            dodajObrazekDoCzytelni.Show()
                            dodajObrazekDoCzytelni.targetFolder = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + " - " + datainfolderzek
                            dodajObrazekDoCzytelni.nazwa = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)


                            dodajObrazekDoCzytelni.TextBox1.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                            dodajObrazekDoCzytelni.TextBox2.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                            Forma_podstawowa.Hide()

                        Else
                            odswierz()
                        End If
                    Else
                        ' Usual case for a name clash: copy into "<name> - <timestamp>" and point
                        ' the details form at that folder.
                        Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + " - " + datainfolderzek)
                        My.Computer.FileSystem.CopyFile(Forma_podstawowa.sciezkadoczytelnia, My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + " - " + datainfolderzek + "\" + Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia))


                        Dim resultdokuj = MessageBox.Show("Czy chcesz wpisać dane o autorze i opis swojej książki?", "Uwaga!", MessageBoxButtons.YesNo)

                        wyborindexaAs = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + "\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + ".txt"

                        If resultdokuj = Windows.Forms.DialogResult.Yes Then
                            dodajObrazekDoCzytelni.Show()
                            dodajObrazekDoCzytelni.targetFolder = My.Application.Info.DirectoryPath + "\Książki\" + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia) + " - " + datainfolderzek
                            dodajObrazekDoCzytelni.nazwa = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)


                            dodajObrazekDoCzytelni.TextBox1.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                            dodajObrazekDoCzytelni.TextBox2.Text = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
                            Forma_podstawowa.Hide()

                        Else
                            odswierz()
                        End If
                    End If
                End If
            End If
        Else
            ''No button
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list and reselects the last chosen or added book.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        odswierz()
    End Sub

    ''' <summary>
    ''' Deletes the selected book by recursively removing its whole folder, along with the cover,
    ''' .ini and any copied original. The list is then rebuilt and its first entry selected.
    ''' </summary>
    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            Dim result = MessageBox.Show("Czy na pewno chcesz usunąć ," + Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia).ToString + ", ze swojej biblioteczki??", "Uwaga!", MessageBoxButtons.YesNo)
            If result = System.Windows.Forms.DialogResult.Yes Then
                ' Path.GetDirectoryName of the full .txt path gives the book's own subfolder, for
                ' example "...\Książki\Lalka" for "...\Książki\Lalka\Lalka.txt".
                Directory.Delete(Path.GetDirectoryName(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length)), True)
                liskaKsiazek.Clear()
                ListBox1.Items.Clear()
                For Each ksiazka As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath + "\Książki",
              FileIO.SearchOption.SearchAllSubDirectories, "*.txt*")
                    ListBox1.Items.Add(My.Computer.FileSystem.GetName(ksiazka).Substring(0, My.Computer.FileSystem.GetName(ksiazka).Length - 4))
                    liskaKsiazek.Add(ksiazka)
                Next
                If ListBox1.Items.Count > 0 Then
                    ListBox1.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            MsgBox("Nie udało się usunąć pozycji z biblioteki. Folder, w którym pozycja się znajduje, może być chroniony lub nie masz do niego dostępu.")
        End Try
    End Sub

    ''' <summary>
    ''' Opens dodajObrazekDoCzytelni to edit the selected book. It is passed the book's folder, its
    ''' base name, the currently shown details, link and description, and the cover path when a .jpg
    ''' exists.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        dodajObrazekDoCzytelni.Show()
        dodajObrazekDoCzytelni.targetFolder = Path.GetDirectoryName(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length))
        dodajObrazekDoCzytelni.nazwa = Path.GetFileNameWithoutExtension(Forma_podstawowa.sciezkadoczytelnia)
        dodajObrazekDoCzytelni.tytul = ""


        If File.Exists(liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "jpg") Then
            dodajObrazekDoCzytelni.ZmienMnie(Label11.Text, Label12.Text, Label13.Text, LinkLabel1.Text, RichTextBox1.Text, liskaKsiazek(ListBox1.SelectedIndex).Substring(0, liskaKsiazek(ListBox1.SelectedIndex).Length - 3) + "jpg")

        Else
            dodajObrazekDoCzytelni.ZmienMnie(Label11.Text, Label12.Text, Label13.Text, LinkLabel1.Text, RichTextBox1.Text, "")

        End If
        ' The main form is hidden while the details form is open.
        Forma_podstawowa.Hide()
    End Sub
End Class
