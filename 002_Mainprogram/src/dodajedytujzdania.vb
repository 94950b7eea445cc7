''' <summary>
''' A form for picking a sentence-set file (.txt or .csv) from the application's data folder,
''' editing its text, deleting matching sentences, adding sentences and saving. RichTextBox1 holds
''' the working text, and pakujDoListy re-splits it into listaZdan whenever an action needs the
''' sentences. The path chosen in ListBox1 is kept in wybranalistaSciezkaDopliku for saving. Closing
''' the form closes the help page and shows the main form again.
''' </summary>
Public Class dodajedytujzdania

    ''' <summary>
    ''' Full file paths, added in the same order as the names in ListBox1, so a list box index also
    ''' indexes this list.
    ''' </summary>
    Private lista As New List(Of String)
    Private wybranalistaSciezkaDopliku As String = ""
    Private listaZdan As New List(Of String)

    ''' <summary>
    ''' Character length of the first sentence of the selected file, shown in Label4; it is 0 when
    ''' the file has no sentences.
    ''' </summary>
    Public literowe As Integer = 0

    Private Sub dodajedytujzdania_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lista.Clear()
        Dim pliki As String = ""
        ' The folder is found relative to the executable's directory, not the working directory.
        Dim katalog As New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath + "\data\pliki txt\zestawy_zdan")
        Dim pliByles() As System.IO.FileInfo
        pliByles = katalog.GetFiles("*.*")
        Dim fajlinfo1 As System.IO.FileInfo
        For Each fajlinfo1 In pliByles
            ' The extension comparison is case-sensitive, so ".TXT" or ".CSV" files are not
            ' listed.
            If fajlinfo1.Extension = ".csv" Or fajlinfo1.Extension = ".txt" Then
                Try
                    lista.Add(fajlinfo1.FullName)
                    ListBox1.Items.Add(fajlinfo1.Name)
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            ' The path is read from lista by list box index, which depends on both having been
            ' filled together in the Load handler.
            If System.IO.File.Exists(lista(ListBox1.SelectedIndex)) Then
                wybranalistaSciezkaDopliku = lista(ListBox1.SelectedIndex)
                Dim odczyt As String = System.IO.File.ReadAllText(lista(ListBox1.SelectedIndex))
                RichTextBox1.Text = odczyt
                pakujDoListy()
                If listaZdan.Count > 0 Then
                    literowe = listaZdan.Item(0).ToString.Length
                Else
                    literowe = 0
                End If
                Label4.Text = literowe.ToString
            End If
            ' The count comes from the text box, so it is refreshed even when the file no longer
            ' exists.
            Label1.Text = ZmierzIloscSlow.ToString + " zdań"
        Catch ex As System.IndexOutOfRangeException
            RichTextBox1.Text = ""
        End Try

    End Sub

    Private Sub pakujDoListy()
        listaZdan.Clear()
        Dim text As String = RichTextBox1.Text
        If text.Length = 0 Then
            Exit Sub
        End If

        ' Line breaks, tabs, other control characters and double quotes all become "//" before the
        ' split on "/". For example, "Ala ma kota" + CRLF + "Kot" gives pieces "Ala ma kota", "",
        ' "", "", "Kot", and only the two non-empty pieces become sentences. A "/" inside a
        ' sentence also splits it.
        text = Replace(text, Chr(10), "//")
        text = Replace(text, Chr(8), "//")
        text = Replace(text, Chr(13), "//")
        text = Replace(text, Chr(13) & Chr(10), "//")
        text = Replace(text, Chr(12), "//")
        text = Replace(text, Chr(13) & Chr(10), "//")
        text = Replace(text, Chr(0), "//")
        text = Replace(text, Chr(34), "//")
        text = Replace(text, Chr(9), "//")
        text = Replace(text, Chr(11), "//")
        text = Replace(text, System.Environment.NewLine, "//")

        Dim wyrazy() As String = text.Split(New Char() {"/"c})
        For x = 0 To wyrazy.Length - 1
            ' A piece is kept only if something remains after trailing spaces are trimmed, so
            ' blank or space-only pieces are dropped. Leading and trailing spaces stay in the
            ' stored sentence.
            If RTrim(wyrazy(x).ToString).Length > 0 Then
                listaZdan.Add(wyrazy(x))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Uses the same splitting as pakujDoListy, but only counts the pieces and leaves listaZdan
    ''' unchanged.
    ''' </summary>
    Private Function ZmierzIloscSlow() As Integer
        Dim ilosc As Integer = 0
        Dim text As String = RichTextBox1.Text
        If text.Length = 0 Then
            Return 0
        End If

        text = Replace(text, Chr(10), "//")
        text = Replace(text, Chr(8), "//")
        text = Replace(text, Chr(13), "//")
        text = Replace(text, Chr(13) & Chr(10), "//")
        text = Replace(text, Chr(12), "//")
        text = Replace(text, Chr(13) & Chr(10), "//")
        text = Replace(text, Chr(0), "//")
        text = Replace(text, Chr(34), "//")
        text = Replace(text, Chr(9), "//")
        text = Replace(text, Chr(11), "//")
        text = Replace(text, System.Environment.NewLine, "//")

        Dim wyrazy() As String = text.Split(New Char() {"/"c})
        Dim szukany As String = ""
        For x = 0 To wyrazy.Length - 1
            If RTrim(wyrazy(x).ToString).Length > 0 Then
                ilosc = ilosc + 1
            End If
        Next

        Return ilosc
    End Function


    Private Sub TekstySrednieEdytuj_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Pomoc_strona.Close()
        Forma_podstawowa.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            Dim sciezka As String = wybranalistaSciezkaDopliku
            ' The text box is re-split first, so edits typed since loading are saved. The file is
            ' overwritten with one sentence per CRLF-terminated line.
            pakujDoListy()
            Using sw As New System.IO.StreamWriter(sciezka, False)
                For i As Integer = 0 To listaZdan.Count - 1
                    sw.Write(listaZdan(i).ToString + vbCrLf)
                Next i
            End Using
            MsgBox("Zapis udany!")
            Label1.Text = ZmierzIloscSlow.ToString + " zdań"
        Catch ex As Exception
            MsgBox("Zapis nie udany!" + vbCrLf + ex.ToString)
        End Try

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        pakujDoListy()

        Dim licz As Integer = 0
        For i As Integer = 0 To listaZdan.Count - 1
            ' The match is a case-insensitive substring test, so an empty TextBox2 matches every
            ' sentence.
            If listaZdan(i).ToLower.Contains(TextBox2.Text.ToLower) Then
                licz += 1
            End If
        Next
        Dim rez As DialogResult
        rez = MessageBox.Show("Odnaleziono " + licz.ToString + " zdań zawierających -" + TextBox2.Text.ToString + " czy na pewno chcesz je usunąć", "Wiadomość", MessageBoxButtons.YesNo)
        If rez = DialogResult.No Then Exit Sub

        If rez = DialogResult.Yes Then
            Dim lista As New List(Of String)
            Dim im As Integer
            For im = 0 To listaZdan.Count - 1
                If Not listaZdan(im).ToLower.Contains(TextBox2.Text.ToLower) Then
                    lista.Add(listaZdan(im))
                End If
            Next
            ' The text box is rebuilt from the kept sentences, one per line, and then listaZdan is
            ' replaced by the filtered list.
            RichTextBox1.Text = ""
            For x = 0 To lista.Count - 1
                RichTextBox1.Text += lista(x) + vbCrLf
            Next
            listaZdan.Clear()

            listaZdan = lista

            Label1.Text = ZmierzIloscSlow.ToString + " zdań"
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' A file must be selected first, because the added sentences are meant for that set.
        If wybranalistaSciezkaDopliku.ToString = "" Then
            MsgBox("Nie wybrano listy słów!")
            Exit Sub
        End If

        pakujDoListy()

        DodajZdania.listaposiadanychslowa = listaZdan
        DodajZdania.Show()

    End Sub

    ''' <summary>
    ''' Appends to listaZdan as it was last split, without re-reading the text box, then redraws the
    ''' box from the list, so unsplit edits in the box are replaced.
    ''' </summary>
    Public Sub odswiezkarte(ByVal dodatkoweslowa As List(Of String))

        RichTextBox1.Text = ""
        For i As Integer = 0 To dodatkoweslowa.Count - 1
            listaZdan.Add(dodatkoweslowa(i))
        Next

        For x = 0 To listaZdan.Count - 1
            RichTextBox1.Text += listaZdan(x) + vbCrLf
        Next

        Label1.Text = ZmierzIloscSlow.ToString + " zdań"

    End Sub

End Class
