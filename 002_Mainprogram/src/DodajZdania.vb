' Builds a list of text fragments from a chosen text file, keeping only those whose rendered width
' in Arial 12 exactly matches the width of the first entry of listaposiadanychslowa, which the
' caller must set before the form loads. Load measures that first entry into textSize. Button1
' then picks a file, and pobierzSlowa normalizes its text, cuts it into words and rebuilds
' ListaZdan. The result can be shown through wyświetlslowa, or handed to
' dodajedytujzdania.odswiezkarte by Button2 before the form closes.
Imports System.IO
Public Class DodajZdania
    Private filelocation As String
    Public listaposiadanychslowa As List(Of String)
    Public literowe As Integer
    ''' <summary>
    ''' The reference entry and every candidate fragment are measured with this same font, so equal
    ''' widths mean equal rendered widths.
    ''' </summary>
    Public FontStandard As New Font("Arial", 12)
    ''' <summary>
    ''' Holds the reference pixel size; it stays an empty Size unless Load finds at least one entry.
    ''' </summary>
    Dim textSize As Size
    ''' <summary>
    ''' Rebuilt on each successful file read and then passed to the other forms.
    ''' </summary>
    Private ListaZdan As New List(Of String)

    Private Sub DodajZdania_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With an empty list, the labels keep their designer text and textSize is never measured.
        If listaposiadanychslowa.Count > 0 Then
            Label2.Text = listaposiadanychslowa.Count.ToString & " zdań"
            Label4.Text = listaposiadanychslowa(0).Length.ToString & " znaków"
            textSize = TextRenderer.MeasureText(listaposiadanychslowa(0), FontStandard)
            Label6.Text = textSize.Width.ToString
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The guard checks the label text, not the list itself.
        If Label2.Text = "0 zdań" Then
            MsgBox("Baza słów jest pusta.")
        Else
            OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"


            Try
                With OpenFileDialog1
                    If .ShowDialog(Parent) = Windows.Forms.DialogResult.OK Then
                        filelocation = .FileName
                        pobierzSlowa()
                    End If

                End With

            Catch ex As Exception

                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    Private Sub pobierzSlowa()
        Dim text As String
        text = ""
        If File.Exists(filelocation) Then
            ' Read with the system default encoding. A missing file leaves text empty, which is
            ' reported just below.
            text = File.ReadAllText(filelocation, System.Text.Encoding.Default)
        End If

        If text.Length = 0 Then
            MsgBox("Wystąpił bląd z twoją książką.")
        Else

            ListaZdan.Clear()

            ' Most punctuation becomes spaces so words split cleanly, while !, ? and , stay on the
            ' preceding word followed by a space; for example "tak,nie" becomes "tak, nie".
            text = Replace(text, " . ", ". ", , , CompareMethod.Binary)
            text = Replace(text, "_", " ", , , CompareMethod.Binary)
            text = Replace(text, "…", " ", , , CompareMethod.Binary)
            text = Replace(text, ")", " ", , , CompareMethod.Binary)
            text = Replace(text, "(", " ", , , CompareMethod.Binary)
            text = Replace(text, "/", " ", , , CompareMethod.Binary)
            text = Replace(text, "\", " ", , , CompareMethod.Binary)
            text = Replace(text, ".", " ", , , CompareMethod.Binary)
            text = Replace(text, "%", " ", , , CompareMethod.Binary)
            text = Replace(text, " ' ", " ", , , CompareMethod.Binary)
            text = Replace(text, "' ", " ", , , CompareMethod.Binary)
            text = Replace(text, " '' ", " ", , , CompareMethod.Binary)
            text = Replace(text, "'' ", " ", , , CompareMethod.Binary)
            text = Replace(text, " * ", " ", , , CompareMethod.Binary)
            text = Replace(text, "*", " ", , , CompareMethod.Binary)

            text = Replace(text, "„", " ", , , CompareMethod.Binary)
            text = Replace(text, ChrW(&H201D), " ", , , CompareMethod.Binary)
            text = Replace(text, " ; ", " ", , , CompareMethod.Binary)
            text = Replace(text, ". ", " ", , , CompareMethod.Binary)
            text = Replace(text, "; ", " ", , , CompareMethod.Binary)
            text = Replace(text, " : ", " ", , , CompareMethod.Binary)
            text = Replace(text, ":", " ", , , CompareMethod.Binary)
            text = Replace(text, " ! ", "! ", , , CompareMethod.Binary)
            text = Replace(text, "!", "! ", , , CompareMethod.Binary)
            text = Replace(text, " ? ", "? ", , , CompareMethod.Binary)
            text = Replace(text, "?", "? ", , , CompareMethod.Binary)
            text = Replace(text, " , ", ", ", , , CompareMethod.Binary)
            text = Replace(text, ",", ", ", , , CompareMethod.Binary)
            ' Line feeds become a separate ///n token before the other whitespace is flattened, so
            ' a line break survives the split as a marker.
            text = Replace(text, vbLf, " ///n ")

            text = Replace(text, vbTab, " ")
            text = Replace(text, vbBack, " ")
            text = Replace(text, vbCr, " ")

            text = Replace(text, vbCrLf, " ")

            text = Replace(text, vbFormFeed, " ")

            text = Replace(text, vbLf, " ")

            text = Replace(text, vbCrLf, " ")

            text = Replace(text, vbNullChar, "  ")
            text = Replace(text, Chr(34), " ")

            text = Replace(text, vbVerticalTab, " ")

            text = Replace(text, "—", " ")
            text = Replace(text, vbNewLine, " ", , , CompareMethod.Binary)
            ' Any empty items left by remaining runs of spaces add nothing at the append step,
            ' because LTrim of " " gives "".
            text = Replace(text, "  ", " ", , , CompareMethod.Binary)
            text = Replace(text, "   ", " ", , , CompareMethod.Binary)
            text = Replace(text, "    ", " ", , , CompareMethod.Binary)
            text = Replace(text, "     ", " ", , , CompareMethod.Binary)
            text = Replace(text, """", "", , , CompareMethod.Binary)


            Dim s As String() = text.Split(New [Char]() {" "c}) 'tniemy na słowa

            Dim zdanie As String
            zdanie = ""

            For index As Integer = 0 To s.Length - 1
                ' Each word is appended with a trailing space, which is cut off before measuring.
                zdanie = zdanie + LTrim(s(index) + " ")

                ' A phrase never spans a line break: the marker clears everything gathered so far.
                If zdanie.Contains("///n") Then
                    zdanie = ""
                End If
                ' A numeric word throws away the current phrase, and the number with it.
                If IsNumeric(s(index)) = True Then
                    zdanie = ""
                End If

                If zdanie.Length <> 0 Then
                    Dim zdanieSize As Size
                    zdanieSize = TextRenderer.MeasureText(zdanie.Substring(0, zdanie.Length - 1), FontStandard) '(musi istnieć chociaż jeden obcięty znak spacji na koncu)

                    ' Only an exact pixel match is kept. With a 120 px reference, "ala ma" at 80
                    ' px keeps growing, "ala ma kota" at 120 px is stored and reset, and at 130 px
                    ' it would be dropped, losing the overflowing word too.
                    If zdanieSize.Width = textSize.Width Then
                        ListaZdan.Add(zdanie.Substring(0, zdanie.Length - 1))
                        zdanie = ""
                    ElseIf zdanieSize.Width > textSize.Width Then
                        zdanie = ""

                    End If
                End If
            Next
        End If
        ' If the read fails, the list is not cleared, so this shows the previous count.
        Label9.Text = ListaZdan.Count.ToString
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        wyświetlslowa.listaslow2 = ListaZdan
        wyświetlslowa.Show()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' The finished list goes to the other form before this one closes.
        dodajedytujzdania.odswiezkarte(ListaZdan)
        Close()
    End Sub
End Class
