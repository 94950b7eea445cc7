' Lets the user view, edit, add and delete the medium-length texts kept in one text file under the
' application folder. On load the file is split into texts held in listaTekstow. The list box
' shows only their index numbers, so item "n" stands for listaTekstow(n). Adding takes two steps:
' Button1 opens an empty box and blocks the list, and Button2 accepts the text only at 400 or more
' counted words. Saving and deleting rewrite the whole file from listaTekstow and then reparse it,
' while texts added but not yet saved are written when the form closes.
Imports System.IO

Public Class TekstySrednieEdytuj
    ''' <summary>
    ''' Texts in file order; every rewrite of the file writes them in this order, and the list box
    ''' item at each position holds that position's number.
    ''' </summary>
    Public listaTekstow As New List(Of String)

    Dim tekst As String
    ''' <summary>
    ''' True between Button1 and a successful Button2, and reset when an entry is selected; it
    ''' decides whether Button2 adds a new text or saves the selected one.
    ''' </summary>
    Dim dodajczyzmien As Boolean = False
    ''' <summary>
    ''' Texts accepted by Button2 in this session; only its count is used, to decide whether closing
    ''' the form rewrites the file.
    ''' </summary>
    Dim NowoDodane As New List(Of String)

    Private Sub TekstySrednieEdytuj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both lists are cleared first so that index n in listaTekstow and the item text "n" stay
        ' aligned.
        listaTekstow.Clear()
        ListBox1.Items.Clear()
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt") Then
            tekst = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt", System.Text.Encoding.Default)
        End If
        ' tekst stays Nothing when the file is missing; then, as with an empty file, the list
        ' stays empty.
        If tekst Is Nothing OrElse tekst.Length = 0 Then
            MsgBox("Wystąpił bląd z plikiem")
            Return
        Else
            ' The file holds each text as "**  " + text + newline. Splitting on "*" leaves empty
            ' pieces between the two asterisks. Only pieces longer than 10 characters are kept,
            ' each without the spaces and newline around it, so a save and reload keeps it as is.
            Dim result() As String = tekst.Split("*")

            Dim linia As String = ""
            For i As Integer = 0 To result.Length - 1
                If result(i).Length > 10 Then
                    listaTekstow.Add(result(i).Trim())
                    ' Items are numbered from the kept pieces, so skipped pieces leave no gaps in
                    ' the numbering.
                    ListBox1.Items.Add((listaTekstow.Count - 1).ToString)

                End If
            Next
        End If


    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            dodajczyzmien = False
            ' SelectedIndex is -1 after the items are cleared during a reload, which throws the
            ' ArgumentOutOfRangeException caught below and empties the box.
            RichTextBox1.Text = listaTekstow(ListBox1.SelectedIndex)
            Label2.Text = ZmierzIloscSlow().ToString + " słów"

        Catch ex As ArgumentOutOfRangeException
            RichTextBox1.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Counts words in the box after normalising punctuation and whitespace, joining each short
    ''' word to the one after it so the pair counts once.
    ''' </summary>
    Private Function ZmierzIloscSlow() As Integer

        Dim listawyrazow As New List(Of String)
        Dim czytrescpliku As String = RichTextBox1.Text
        If czytrescpliku.Length = 0 Then
            Return 0
        Else
            ''''usunbiale znaki i robale


            czytrescpliku = Replace(czytrescpliku, " . ", ". ")
            ' A space is added after each period, colon, exclamation mark, question mark and
            ' comma, so "koniec.Start" splits into two words; the first replacement of each pair
            ' drops a space before an already spaced mark.
            czytrescpliku = Replace(czytrescpliku, ".", ". ")

            czytrescpliku = Replace(czytrescpliku, " : ", ": ")
            czytrescpliku = Replace(czytrescpliku, ":", ": ")

            czytrescpliku = Replace(czytrescpliku, " ! ", "! ")
            czytrescpliku = Replace(czytrescpliku, "!", "! ")

            czytrescpliku = Replace(czytrescpliku, " ? ", "? ")
            czytrescpliku = Replace(czytrescpliku, "?", "? ")

            czytrescpliku = Replace(czytrescpliku, " , ", ", ")
            czytrescpliku = Replace(czytrescpliku, ",", ", ")
            ' Line breaks, tabs, control characters and double quotes are removed without a space,
            ' so words on either side of a removed line break join into one.
            czytrescpliku = Replace(czytrescpliku, vbLf, "")
            czytrescpliku = Replace(czytrescpliku, vbBack, "")
            czytrescpliku = Replace(czytrescpliku, vbCr, "")
            czytrescpliku = Replace(czytrescpliku, vbCrLf, "")
            czytrescpliku = Replace(czytrescpliku, vbFormFeed, "")
            czytrescpliku = Replace(czytrescpliku, vbNewLine, "")
            czytrescpliku = Replace(czytrescpliku, vbNullChar, "")
            czytrescpliku = Replace(czytrescpliku, Chr(34), "")
            czytrescpliku = Replace(czytrescpliku, vbTab, "")
            czytrescpliku = Replace(czytrescpliku, vbVerticalTab, "")


            ' Each pass replaces non-overlapping pairs, so a run of four spaces becomes two after
            ' the first pass.
            czytrescpliku = Replace(czytrescpliku, "  ", " ")
            czytrescpliku = Replace(czytrescpliku, "   ", " ")

            Dim words() As String = czytrescpliku.Split(" ")
            Dim slowo As String = ""
            listawyrazow.Clear()
            ' A piece of three characters or fewer is held in slowo and joined to the next piece:
            ' "to jest kot" gives "to jest" and "kot", a count of 2. An empty piece with nothing
            ' held is dropped, but the last piece is always added, even when empty.
            For i As Integer = 0 To words.Length - 1
                If i = words.Length - 1 Then
                    If slowo <> "" Then
                        listawyrazow.Add(slowo + " " + words(i))
                        slowo = ""
                    Else
                        listawyrazow.Add(words(i))
                    End If
                Else
                    If words(i).Length <= 3 And slowo = "" Then
                        slowo = words(i).ToString
                    Else
                        If slowo <> "" Then
                            listawyrazow.Add(slowo + " " + words(i))
                            slowo = ""
                        Else
                            listawyrazow.Add(words(i))
                        End If
                    End If
                End If
            Next
            Return listawyrazow.Count
        End If
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Enters add mode; the list and delete button stay disabled until Button2 accepts a text,
        ' so the pending numbered item cannot be selected or deleted.
        dodajczyzmien = True
        ' The new entry is numbered with the current count, which matches the index the text will
        ' get in listaTekstow. A second click before saving adds no second entry.
        If ListBox1.Items.Count = listaTekstow.Count Then ListBox1.Items.Add(ListBox1.Items.Count.ToString)
        RichTextBox1.Text = ""
        ListBox1.Enabled = False
        ' Assigning the integer 0 shows "0"; the next TextChanged writes the count with its word
        ' suffix again.
        Label2.Text = 0
        Button3.Enabled = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If dodajczyzmien = True Then
            ' Below 400 counted words the text stays in the box and add mode continues.
            If ZmierzIloscSlow() >= 400 Then
                dodajczyzmien = False
                Button3.Enabled = True
                Dim czytrescpliku As String = RichTextBox1.Text
                ''''usunbiale znaki i robale


                czytrescpliku = Replace(czytrescpliku, " . ", ". ")
                ' The same clean-up as in ZmierzIloscSlow, so the stored text is one line without
                ' quotes or tabs. A text containing "*" still comes back as separate entries on
                ' the next reload, and pieces of 10 characters or fewer are dropped.
                czytrescpliku = Replace(czytrescpliku, ".", ". ")

                czytrescpliku = Replace(czytrescpliku, " : ", ": ")
                czytrescpliku = Replace(czytrescpliku, ":", ": ")

                czytrescpliku = Replace(czytrescpliku, " ! ", "! ")
                czytrescpliku = Replace(czytrescpliku, "!", "! ")

                czytrescpliku = Replace(czytrescpliku, " ? ", "? ")
                czytrescpliku = Replace(czytrescpliku, "?", "? ")

                czytrescpliku = Replace(czytrescpliku, " , ", ", ")
                czytrescpliku = Replace(czytrescpliku, ",", ", ")
                czytrescpliku = Replace(czytrescpliku, vbLf, "")
                czytrescpliku = Replace(czytrescpliku, vbBack, "")
                czytrescpliku = Replace(czytrescpliku, vbCr, "")
                czytrescpliku = Replace(czytrescpliku, vbCrLf, "")
                czytrescpliku = Replace(czytrescpliku, vbFormFeed, "")
                czytrescpliku = Replace(czytrescpliku, vbNewLine, "")
                czytrescpliku = Replace(czytrescpliku, vbNullChar, "")
                czytrescpliku = Replace(czytrescpliku, Chr(34), "")
                czytrescpliku = Replace(czytrescpliku, vbTab, "")
                czytrescpliku = Replace(czytrescpliku, vbVerticalTab, "")


                czytrescpliku = Replace(czytrescpliku, "  ", " ")
                czytrescpliku = Replace(czytrescpliku, "   ", " ")

                RichTextBox1.Text = czytrescpliku
                ' The new text is kept only in memory here; it reaches the file on the next save,
                ' delete or form close.
                listaTekstow.Add(RichTextBox1.Text)
                NowoDodane.Add(RichTextBox1.Text)
                ListBox1.Enabled = True
            Else
                MsgBox("Tekst zawiera za mało słów co uniemożliwia dopisanie go do listy tekstów.")
            End If

        Else

            ' When no new text is pending, the selected text takes the box's text, and the file
            ' is rewritten from listaTekstow and then reloaded.
            If ListBox1.SelectedIndex >= 0 Then listaTekstow(ListBox1.SelectedIndex) = RichTextBox1.Text
            ' Each text is written as "**  ", the text and a line break, the layout the loading
            ' code splits on.
            Dim scs As String = My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt"

            Using sw As StreamWriter = New StreamWriter(scs, False, System.Text.Encoding.Default)
                For i As Integer = 0 To listaTekstow.Count - 1
                    sw.Write("**  " + listaTekstow(i).ToString + vbNewLine)
                Next
            End Using
            listaTekstow.Clear()
            ListBox1.Items.Clear()
            If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt") Then
                tekst = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt", System.Text.Encoding.Default)
            End If
            ' tekst now holds the rewritten file; if every text was removed the file is empty, so
            ' the error shows and the list box stays empty.
            If tekst.Length = 0 Then
                MsgBox("Wystąpił bląd z plikiem")
                Return
            Else
                Dim result() As String = tekst.Split("*")

                Dim linia As String = ""
                For i As Integer = 0 To result.Length - 1
                    If result(i).Length > 10 Then
                        listaTekstow.Add(result(i).Trim())
                        ListBox1.Items.Add((listaTekstow.Count - 1).ToString)

                    End If
                Next
            End If

        End If
    End Sub

    Private Sub TekstySrednieEdytuj_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs only when a text was added in this session, since edits are already on disk from
        ' Button2; nothing is written if the file no longer exists.
        If NowoDodane.Count > 0 Then
            If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt") Then
                Dim scs As String = My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt"

                Using sw As StreamWriter = New StreamWriter(scs, False, System.Text.Encoding.Default)
                    For i As Integer = 0 To listaTekstow.Count - 1
                        sw.Write("**  " + listaTekstow(i).ToString + vbNewLine)
                    Next
                End Using
            End If
        End If
        Pomoc_strona.Close()
        Forma_podstawowa.Show()

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        Try
            ' Counts on each edit so the label follows typing; an IndexOutOfRangeException from
            ' the count leaves the label as it was.
            Label2.Text = ZmierzIloscSlow().ToString + " słów"
        Catch ex As IndexOutOfRangeException

        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ListBox1.SelectedIndex < 0 Then
            Return
        End If
        Dim czy As DialogResult = MessageBox.Show("Na pewno chcesz usunąć wybrany tekst?", "Uwaga !", MessageBoxButtons.YesNo)
        If czy = Windows.Forms.DialogResult.Yes Then
            ' SelectedItem is the number string shown in the list, converted to the index; it
            ' matches the position because every reload renumbers items from 0.
            listaTekstow.RemoveAt(ListBox1.SelectedItem)
            Dim scs As String = My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt"

            Using sw As StreamWriter = New StreamWriter(scs, False, System.Text.Encoding.Default)
                For i As Integer = 0 To listaTekstow.Count - 1
                    sw.Write("**  " + listaTekstow(i).ToString + vbNewLine)
                Next
            End Using
            ' After the rewrite the list is rebuilt from the file, so each text after the deleted
            ' one moves up one number.
            listaTekstow.Clear()
            ListBox1.Items.Clear()
            If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt") Then
                tekst = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt", System.Text.Encoding.Default)
            End If
            If tekst.Length = 0 Then
                MsgBox("Wystąpił bląd z plikiem")
                Return
            Else
                Dim result() As String = tekst.Split("*")

                Dim linia As String = ""
                For i As Integer = 0 To result.Length - 1
                    If result(i).Length > 10 Then
                        listaTekstow.Add(result(i).Trim())
                        ListBox1.Items.Add((listaTekstow.Count - 1).ToString)

                    End If
                Next
            End If
        End If
    End Sub
End Class
