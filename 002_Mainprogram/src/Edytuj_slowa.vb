''' <summary>
''' Lets the user pick a word-list file from the application's data folder, edit it in RichTextBox1,
''' remove words by their ending, and write the result back to the chosen file. Loading fills two
''' parallel collections: lista holds full paths and ListBox1 holds names, so a list index maps
''' straight to a path. Most actions first call pakujDoListy, which splits the box's current text
''' into listaSlow. The ending filters rebuild the box as one word per line from the words they
''' keep, and ZmierzIloscSlow recounts the box for Label1. Nothing reaches the disk until Button7
''' writes listaSlow over the file whose path wybranalistaSciezkaDopliku holds.
''' </summary>
Public Class Edytuj_slowa

    ''' <summary>
    ''' Full paths of the listed files, in the same order as ListBox1.Items, so
    ''' ListBox1.SelectedIndex indexes it directly.
    ''' </summary>
    Dim lista As New List(Of String)
    ''' <summary>
    ''' Path of the file last opened from the list. It stays empty until a selection whose file
    ''' exists; Button5 checks it and Button7 writes to it.
    ''' </summary>
    Dim wybranalistaSciezkaDopliku As String = ""
    ''' <summary>
    ''' Length of the first word of the opened file, set on each selection that yields at least one
    ''' word; public, so it can be read from outside the form.
    ''' </summary>
    Public literowe As Integer
    ''' <summary>
    ''' Words of the box as last parsed by pakujDoListy, or as left by an ending filter or
    ''' odswiezkarte; it does not follow text typed into the box until the next parse.
    ''' </summary>
    Private listaSlow As New List(Of String)

    ''' <summary>
    ''' Lists the .csv and .txt files in the data\pliki txt\slowa folder under the application
    ''' directory; files with other extensions are skipped.
    ''' </summary>
    Private Sub Edytuj_slowa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lista.Clear()
        Dim s As String
        s = ""
        Dim MojKatalog As New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath + "\data\pliki txt\slowa")
        For Each Plik In MojKatalog.GetFiles("*.*")

            If Plik.Extension = ".csv" Or Plik.Extension = ".txt" Then

                Try
                    ' Adding to lista and ListBox1 in the same step keeps their indexes aligned
                    ' for the selection handler.
                    lista.Add(Plik.FullName)
                    ListBox1.Items.Add(Plik.Name)

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

            End If
        Next


    End Sub

    ''' <summary>
    ''' Loads the selected file's text into the box, parses it into listaSlow, and records its path
    ''' and first-word length; Label1's count is refreshed even when the file no longer exists.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            If (IO.File.Exists(lista(ListBox1.SelectedIndex))) Then
                wybranalistaSciezkaDopliku = lista(ListBox1.SelectedIndex)
                Dim plikTekst As String
                plikTekst = System.IO.File.ReadAllText(lista(ListBox1.SelectedIndex))
                RichTextBox1.Text = plikTekst

                ' Parses the text just loaded, so listaSlow matches the file before literowe is
                ' read from its first word.
                pakujDoListy()

                ' An empty file leaves listaSlow empty, and literowe then keeps its previous
                ' value.
                If listaSlow.Count > 0 Then
                    literowe = listaSlow(0).ToString.Length
                End If

            End If

            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        Catch ex As IndexOutOfRangeException
            RichTextBox1.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Counts the words in RichTextBox1 with the same normalising and splitting as pakujDoListy, so
    ''' the result equals the number of words pakujDoListy would put in listaSlow; empty text
    ''' returns 0 at once.
    ''' </summary>
    Private Function ZmierzIloscSlow() As Integer
        ZmierzIloscSlow = 0
        Dim p As String
        p = RichTextBox1.Text
        If p.Length = 0 Then
            Return 0
        End If

        ' Lf and Cr are each replaced before CrLf, so a CrLf break becomes two spaces, which the
        ' double-space pass below folds into one. Example: kot, CrLf, pies becomes "kot pies",
        ' which counts as 2 words. Double quotes also become spaces, so a quoted word counts
        ' without its quotes.
        p = Replace(p, ControlChars.Lf, " ")
        p = Replace(p, ControlChars.Back, " ")
        p = Replace(p, ControlChars.Cr, " ")
        p = Replace(p, ControlChars.CrLf, " ")
        p = Replace(p, ControlChars.FormFeed, " ")
        p = Replace(p, ControlChars.NewLine, " ")
        p = Replace(p, ControlChars.NullChar, " ")
        p = Replace(p, ControlChars.Quote, " ")
        p = Replace(p, ControlChars.Tab, " ")
        p = Replace(p, ControlChars.VerticalTab, " ")
        ' These passes do not collapse every run of spaces (four spaces become two), so Split can
        ' still return empty pieces; the trimmed-length test below skips them.
        p = Replace(p, "  ", " ")
        p = Replace(p, "   ", " ")

        Dim ile() As String
        ile = p.Split(Chr(32))

        Dim wstaw As String = ""
        For i = 0 To ile.Length - 1
            If RTrim(ile(i).ToString).Length > 0 Then
                ZmierzIloscSlow += 1
            End If
        Next
    End Function


    ''' <summary>
    ''' On closing, also closes the Pomoc_strona form and shows Forma_podstawowa again.
    ''' </summary>
    Private Sub TekstySrednieEdytuj_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Pomoc_strona.Close()
        Forma_podstawowa.Show()
    End Sub

    ''' <summary>
    ''' Searches the box for TextBox1's text with trailing spaces trimmed; RichTextBox.Find selects
    ''' the first match it finds. No search runs when TextBox1 is empty.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If TextBox1.Text.Length > 0 Then
            Dim f As Integer
            f = RichTextBox1.Find(RTrim(TextBox1.Text))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds listaSlow from the box's current text: control characters and double quotes become
    ''' spaces, the text is split on spaces, and each piece with non-space content is kept as a
    ''' word, in order and with its case. Empty text leaves listaSlow empty. Each kept word has at
    ''' least one character and no spaces, which the Substring(Length - 1) tests in the filters rely
    ''' on.
    ''' </summary>
    Private Sub pakujDoListy()
        listaSlow.Clear()
        Dim p As String
        p = RichTextBox1.Text


        If p.Length = 0 Then
            Exit Sub
        End If

        p = Replace(p, ControlChars.Lf, " ")
        p = Replace(p, ControlChars.Back, " ")
        p = Replace(p, ControlChars.Cr, " ")
        p = Replace(p, ControlChars.CrLf, " ")
        p = Replace(p, ControlChars.FormFeed, " ")
        p = Replace(p, ControlChars.NewLine, " ")
        p = Replace(p, ControlChars.NullChar, " ")
        p = Replace(p, ControlChars.Quote, " ")
        p = Replace(p, ControlChars.Tab, " ")
        p = Replace(p, ControlChars.VerticalTab, " ")
        p = Replace(p, "  ", " ")
        p = Replace(p, "   ", " ")

        Dim ile() As String
        ile = p.Split(Chr(32))

        For i = 0 To ile.Length - 1
            If RTrim(ile(i).ToString).Length > 0 Then
                listaSlow.Add(ile(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes words ending in y, compared case-insensitively, after showing how many were found
    ''' and asking for confirmation. Example: kot, psy, Koty gives a count of 2 and, on Yes, a box
    ''' holding only kot.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' Parses first, so the filter works on what is in the box now, including unsaved edits.
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If listaSlow(a).Substring(listaSlow(a).Length - 1).ToLower = "y" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -y czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        ' On No, listaSlow and the box keep their current state.
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            ' Collects the words that do not match, in their original order.
            For x = 0 To listaSlow.Count - 1
                If listaSlow(x).Substring(listaSlow(x).Length - 1).ToLower = "y" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            ' The box is rewritten with one word per line, each followed by NewLine, so the
            ' original spacing and line layout are replaced.
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            ' listaSlow now refers to the kept list, and the count below is taken from the
            ' rewritten box.
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If

    End Sub

    ''' <summary>
    ''' Same count, confirm and rebuild steps as Button1_Click, but tests the last two characters
    ''' for mi.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            ' Strings.Right returns a one-letter word whole, so such a word is compared as is and
            ' does not match.
            If Strings.Right(listaSlow(a), 2).ToLower = "mi" Then
                i += 1
            End If
        Next

        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -mi czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "mi" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button2_Click for words ending in em.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If Strings.Right(listaSlow(a), 2).ToLower = "em" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -em czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "em" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button2_Click for words ending in ów; ToLower lets an upper-case ÓW ending
    ''' match too.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If Strings.Right(listaSlow(a), 2).ToLower = "ów" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -ów czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "ów" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button2_Click for words ending in ek.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If Strings.Right(listaSlow(a), 2).ToLower = "ek" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -ek czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "ek" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the fixed-ending filters, but the ending comes from TextBox2, and its length l
    ''' sets how many trailing characters are compared, with both sides lowercased. Example:
    ''' TextBox2 = ach gives l = 3, so both domach and dach match, because each ends in those three
    ''' letters.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        pakujDoListy()
        Dim i As Integer = 0
        Dim l As Integer = TextBox2.Text.Length
        For a = 0 To listaSlow.Count - 1
            ' With an empty TextBox2, l is 0, so each suffix is the empty string and every word
            ' counts as a match. A word shorter than l is compared whole, so it does not
            ' match.
            If Strings.Right(listaSlow(a), l).ToLower = TextBox2.Text.ToLower Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        ' The match is by ending only, though the message text speaks of words containing the
        ' typed letters.
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów zawierających -" & TextBox2.Text.ToString & " czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), l).ToLower = TextBox2.Text.ToLower Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If

    End Sub

    ''' <summary>
    ''' Parses the box and overwrites the chosen file (append is False) with one word per line, so
    ''' the saved file holds the word list rather than the box's exact text. With no file chosen the
    ''' path is empty, the StreamWriter constructor throws, and the failure message is shown
    ''' instead.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Try

            Dim sPlikWynikowy As String = wybranalistaSciezkaDopliku
            ' Parsing just before writing makes edits typed into the box part of what is saved.
            pakujDoListy()
            Using sw As IO.StreamWriter = New IO.StreamWriter(sPlikWynikowy, False)
                For i = 0 To listaSlow.Count - 1
                    sw.Write(listaSlow(i).ToString & ControlChars.NewLine)
                Next
            End Using
            MsgBox("Zapis udany!")
            ' Saving does not change the box, so this count matches the count before the save.
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        Catch ex As Exception
            MsgBox("Zapis nie udany!" & ControlChars.NewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as Button1_Click, testing the last character for i.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            ' Words ending in mi, im or ia also end in i, so this filter removes them as well.
            If listaSlow(a).Substring(listaSlow(a).Length - 1).ToLower = "i" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -i czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If listaSlow(x).Substring(listaSlow(x).Length - 1).ToLower = "i" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Appends the given words to listaSlow as they are, with duplicates kept, then rebuilds the
    ''' box from the whole list, one word per line.
    ''' </summary>
    Public Sub odswiezkarte(ByVal dodatkoweslowa As List(Of String))

        ' listaSlow is not reparsed first, so the box ends up showing the words from the last
        ' parse or filter plus the new ones; text typed since then and not yet parsed is replaced.
        RichTextBox1.Text = ""
        Dim i As Integer
        For i = 0 To dodatkoweslowa.Count - 1
            listaSlow.Add(dodatkoweslowa(i))
        Next

        For i = 0 To listaSlow.Count - 1
            RichTextBox1.Text &= listaSlow(i) & ControlChars.NewLine
        Next

        Label1.Text = ZmierzIloscSlow().ToString & " słów"
    End Sub

    ''' <summary>
    ''' Needs a file chosen from the list. It then parses the box, so dodajSlowa_okno is given the
    ''' current words through listaposiadanychslowa before it is shown.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If wybranalistaSciezkaDopliku.ToString = "" Then
            MsgBox("Nie wybrano listy słów!")
        Else
            pakujDoListy()
            dodajSlowa_okno.listaposiadanychslowa = listaSlow
            dodajSlowa_okno.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button2_Click for words ending in ym.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If Strings.Right(listaSlow(a), 2).ToLower = "ym" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -ym czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "ym" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button2_Click for words ending in im.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If Strings.Right(listaSlow(a), 2).ToLower = "im" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -im czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "im" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button1_Click, testing the last character for u.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If listaSlow(a).Substring(listaSlow(a).Length - 1).ToLower = "u" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -u czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If listaSlow(x).Substring(listaSlow(x).Length - 1).ToLower = "u" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button2_Click for words ending in ia.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        pakujDoListy()
        Dim i As Integer = 0
        For a = 0 To listaSlow.Count - 1
            If Strings.Right(listaSlow(a), 2).ToLower = "ia" Then
                i += 1
            End If
        Next
        Dim r As DialogResult
        r = MessageBox.Show("Odnaleziono " & i.ToString & " słów z końcówką -ia czy na pewno chcesz je usunąć", "Wiadomość",
                             MessageBoxButtons.YesNo)
        If r = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If r = System.Windows.Forms.DialogResult.Yes Then
            Dim list As New List(Of String)
            Dim x As Integer
            For x = 0 To listaSlow.Count - 1
                If Strings.Right(listaSlow(x), 2).ToLower = "ia" Then
                    Continue For
                Else
                    list.Add(listaSlow(x))
                End If
            Next
            RichTextBox1.Text = ""
            For h = 0 To list.Count - 1
                RichTextBox1.Text &= list(h) & ControlChars.NewLine
            Next
            listaSlow.Clear()
            listaSlow = list
            Label1.Text = ZmierzIloscSlow().ToString & " słów"
        End If
    End Sub
End Class
