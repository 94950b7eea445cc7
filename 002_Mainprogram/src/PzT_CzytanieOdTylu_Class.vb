''' <summary>
''' Builds a reading exercise in which fragments of a text file appear on a panel with their
''' characters reversed. generujTekst loads the file and cleans it into passages,
''' WybierzIpodzielTekst picks one passage at random and splits it into fragments, and kreatorStrony
''' lays the fragments out as labels in columns, then calls rysujLinie to draw the column
''' separators. generujTekst must fill listaTekstow first. If listaSlow is still empty, the first
''' kreatorStrony call picks a passage and returns a blank page.
''' </summary>
Public Class PzT_CzytanieOdTylu_Class



    Public listaTekstow As New List(Of String)
    Private tekst As String
    Private randomNum As New Random
    Public listaSlow As New List(Of String)
    Public punkty As Int32 = 0
    ''' <summary>
    ''' koordynaty1, koordynaty1_1 and koordynaty1_2 are filled in step, with one entry per
    ''' separator, and rysujLinie reads them by the same index.
    ''' </summary>
    Private koordynaty1 As New List(Of Int32)
    Private koordynaty1_1 As New List(Of Int32)
    Private koordynaty1_2 As New List(Of Int32)
    Public listaLabeliwlini As New List(Of Label)
    Private wysokoscPanelu As Integer = 0
    Private szerokoscPanelu As Integer = 0
    Public iloscWierszy As Integer = 0
    Public ilosckolumn As Integer = 0
    ''' <summary>
    ''' Index of the next listaSlow entry to show. It is kept across kreatorStrony calls, so each
    ''' page continues where the last one stopped.
    ''' </summary>
    Public kontroler As Integer = 0


    Public Sub generujTekst()

        listaTekstow.Clear()

        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\data\pliki txt\tekst_sredni\SzTe.txt") Then
            tekst = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\data\pliki txt\tekst_sredni\SzTe.txt", System.Text.Encoding.Default)
        End If


        If String.IsNullOrEmpty(tekst) Then
            MsgBox("Wystąpił bląd z twoją książką.")
        Else

            tekst = Replace(tekst, " . ", ". ")
            ' Each mark first loses a space before it and then gains one after it. For example, "a
            ' . b" becomes "a. b" and then "a.  b", and the double space is collapsed below.
            tekst = Replace(tekst, ".", ". ")
            tekst = Replace(tekst, " : ", ": ")
            tekst = Replace(tekst, ":", ": ")
            tekst = Replace(tekst, " ! ", "! ")
            tekst = Replace(tekst, "!", "! ")
            tekst = Replace(tekst, " ? ", "? ")
            tekst = Replace(tekst, "?", "? ")
            tekst = Replace(tekst, " , ", ", ")
            tekst = Replace(tekst, ",", ", ")

            tekst = Replace(tekst, vbLf, "")
            tekst = Replace(tekst, Chr(8), "")
            tekst = Replace(tekst, vbCr, "")
            tekst = Replace(tekst, vbCrLf, "")
            tekst = Replace(tekst, Chr(12), "")
            tekst = Replace(tekst, vbCrLf, "")
            tekst = Replace(tekst, Chr(0), "")
            tekst = Replace(tekst, Chr(34), "")
            tekst = Replace(tekst, vbTab, "")
            tekst = Replace(tekst, Chr(11), "")
            ' These are single passes. Five spaces become three here and then one on the next
            ' line, but four spaces end up as two.
            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")

            ' Asterisks separate passages, and pieces of ten characters or fewer are dropped.
            Dim t As String() = tekst.Split(New Char() {"*"c})

            For i = 0 To t.Length - 1


                If (t(i).Length > 10) Then
                    listaTekstow.Add(t(i))
                End If

            Next


        End If


    End Sub

    Public Sub WybierzIpodzielTekst()

        listaSlow.Clear()
        If listaTekstow.Count = 0 Then
            MsgBox("Wystąpił bląd")
            Exit Sub
        End If
        Dim num As Integer = Me.randomNum.Next(0, Me.listaTekstow.Count)

        If listaTekstow(num).Length = 0 Then
            MsgBox("Wystąpił bląd")
        Else

            Dim temp As String() = listaTekstow(num).Split(New Char() {" "c})
            Dim temp1 As String = ""
            listaSlow.Clear()

            ' A word of up to three characters is held in temp1 and joined to the next word. For
            ' example, "to jest kot i pies" gives "to jest", "kot i" and "pies". A held word is
            ' flushed together with the last word.
            For i = 0 To temp.Length - 1
                If i = temp.Length - 1 Then
                    If temp1 <> "" Then
                        listaSlow.Add(temp1 + " " + temp(i))
                        temp1 = ""
                    Else
                        listaSlow.Add(temp(i))
                    End If
                Else
                    If temp(i).Length <= 3 And temp1 = "" Then
                        temp1 = temp(i).ToString
                    Else
                        If temp1 <> "" Then
                            listaSlow.Add(temp1 + " " + temp(i))
                            temp1 = ""
                        Else
                            listaSlow.Add(temp(i))
                        End If


                    End If

                End If

            Next

        End If


    End Sub

    Public Sub kreatorStrony(ByRef _panel As Panel)
        koordynaty1_1.Clear()
        Me.koordynaty1.Clear()
        Me.koordynaty1_2.Clear()
        ' Each label got its own Font at creation, so the font is read before the label is
        ' disposed and is then released too.
        For Each _staryLabel As Label In Me.listaLabeliwlini
            Dim _staryFont As Font = _staryLabel.Font
            _staryLabel.Dispose()
            _staryFont.Dispose()
        Next
        Me.listaLabeliwlini.Clear()
        _panel.Controls.Clear()
        szerokoscPanelu = _panel.Width
        wysokoscPanelu = _panel.Height
        ' A 600 by 480 panel gives 20 rows of 23 pixels and 3 columns of 200 pixels. Each column
        ' fills only rows 0 to 18.
        iloscWierszy = CInt(Math.Floor(wysokoscPanelu / 23))
        ilosckolumn = CInt(Math.Floor(szerokoscPanelu / 200))
        For kolumn = 0 To ilosckolumn - 1 Step 1

            ' Paging stops at the end of listaSlow. Reaching that point resets
            ' kontroler, picks a new text and leaves the rest of this page empty.
            If (kontroler >= listaSlow.Count) Then
                kontroler = 0
                Me.WybierzIpodzielTekst()
                Exit For
            End If

            For wiersz = 0 To iloscWierszy - 2 Step 1
                Dim _label As New Label
                If kontroler >= listaSlow.Count Then
                    Exit For
                End If


                ' An "n/" entry uses up its row without a label, which leaves a gap.
                If listaSlow(kontroler).ToString = "n/" Then
                    kontroler += 1


                Else
                    With _label
                        .AutoSize = True
                        .Font = New Font("Arial", 12.25, FontStyle.Bold)
                        .ForeColor = Color.LightGray
                        .BackColor = Color.White
                        .Location = New Point(0 + kolumn * 200, 4 + 23 * wiersz)
                        Dim t = listaSlow(kontroler).ToString
                        Dim tab() As Char = t.ToCharArray
                        Dim temp As String = ""
                        ' Copies the characters from last to first, so "kot" is shown as "tok".
                        For i = tab.Count - 1 To 0 Step -1
                            temp += tab(i).ToString
                        Next
                        .Text = temp.ToString
                    End With
                    _panel.Controls.Add(_label)
                    Me.listaLabeliwlini.Add(_label)
                    kontroler += 1
                End If
                ' On the last row of every column except the final one, records a separator at x =
                ' 199 + kolumn * 199. A column that ends early records none.
                If kolumn <> ilosckolumn - 1 Then
                    If wiersz = iloscWierszy - 2 Then

                        Me.koordynaty1.Add(0 + kolumn * 199 + _label.Width)
                        koordynaty1_1.Add(4 + 23 * wiersz)
                        Me.koordynaty1_2.Add(199 + kolumn * 199)


                    End If
                End If


            Next

        Next
        Me.rysujLinie(_panel)

    End Sub

    Public Sub rysujLinie(ByRef _pan As Panel)
        Dim g As Graphics = _pan.CreateGraphics()
        Dim myPen As New Pen(Color.Red, 2)
        For i = 0 To Me.koordynaty1.Count - 1 Step 1

            ' With 20 rows, the line runs from y = 16 to 4 + 23 * 18 + 15 = 433. It is drawn
            ' straight onto the panel, so the panel's next repaint clears it.
            g.DrawLine(myPen, Me.koordynaty1_2(i), Me.koordynaty1_1(i) + 15, Me.koordynaty1_2(i), 16)
        Next
        g.Dispose()
        myPen.Dispose()
    End Sub

End Class
