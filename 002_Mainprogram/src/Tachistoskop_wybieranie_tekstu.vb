''' <summary>
''' Lets the user paste a text into RichTextBox1 and keeps a live word count in Label2, using
''' ZmierzIloscSlow on every edit. When the count is at least 400, Button1 copies the text and its
''' count to PzT_czytanieOdTylu, then closes this form and shows Forma_podstawowa. Button2 returns
''' to Forma_podstawowa without handing anything over. The count is not a plain token count:
''' ZmierzIloscSlow joins each word of three characters or fewer with the item after it, so short
''' words do not count on their own.
''' </summary>
Public Class Tachistoskop_wybieranie_tekstu


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Forma_podstawowa.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ilosc As Integer

        ilosc = ZmierzIloscSlow()
        If ilosc >= 400 Then

            PzT_czytanieOdTylu.mojtekst = RichTextBox1.Text
            PzT_czytanieOdTylu.Label3.Text = ilosc.ToString
            Me.Close()
            Forma_podstawowa.Show()
        Else
            MsgBox("Tekst musi zawierać więcej niż 400 słów.", , )
        End If
    End Sub

    Private Function ZmierzIloscSlow() As Integer
        Dim tablica As New List(Of String)
        Dim tekst As String
        tekst = RichTextBox1.Text

        If tekst.Length = 0 Then
            Return 0
        End If

        ' Punctuation gets a trailing space so that text like "a,b" splits into two items.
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


        ' Line breaks are removed rather than replaced by a space, so a word ending one line and a
        ' word starting the next are counted as one.
        tekst = Replace(tekst, vbLf, "")
        tekst = Replace(tekst, vbBack, "")
        tekst = Replace(tekst, vbCr, "")
        tekst = Replace(tekst, vbCrLf, "")
        tekst = Replace(tekst, vbFormFeed, "")
        tekst = Replace(tekst, vbCrLf, "")
        tekst = Replace(tekst, vbNullChar, "")
        tekst = Replace(tekst, Chr(34), "") 'usuwa znak "
        tekst = Replace(tekst, vbTab, "")
        tekst = Replace(tekst, vbVerticalTab, "")

        tekst = Replace(tekst, "  ", " ")
        tekst = Replace(tekst, "   ", " ")

        Dim items() As String = tekst.Split(" ")
        Dim slowo As String = ""

        tablica.Clear()

        ' A word of three characters or fewer is held in slowo and added together with the next
        ' item. For "to jest dom", "to" is held, "to jest" is added, and "dom" is added as the
        ' last item, which gives a count of 2.
        For i As Integer = 0 To items.Length - 1

            ' The last item is always added, joined with any held short word.
            If i = items.Length - 1 Then
                If slowo <> "" Then
                    tablica.Add(slowo & " " & items(i))
                    slowo = ""
                Else
                    tablica.Add(items(i))
                End If
            Else
                If items(i).Length <= 3 And slowo = "" Then
                    slowo = items(i).ToString
                Else
                    If slowo <> "" Then
                        tablica.Add(slowo & " " & items(i))
                        slowo = ""
                    Else
                        tablica.Add(items(i))
                    End If
                End If
            End If
        Next

        Return tablica.Count
    End Function

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        Try
            ' The count is recomputed on every edit. An IndexOutOfRangeException leaves the
            ' previous label text in place.
            Label2.Text = ZmierzIloscSlow.ToString & " słów"
        Catch ex As System.IndexOutOfRangeException


        End Try

    End Sub
End Class
