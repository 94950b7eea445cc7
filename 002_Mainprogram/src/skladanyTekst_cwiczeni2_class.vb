' Lays out words from a text file as labels on a panel. generujTekst loads and normalises the file
' into passages, WybierzIpodzielTekst picks one passage at random and splits it into words, and
' kreatorStrony places those words in 23-pixel rows. The methods must run in that order, because
' each one reads the list the previous one fills. Labels are kept per row so the caller can reach
' them and the next rebuild can dispose of them.
Imports System.Text
Public Class skladanyTekst_cwiczeni2_class

    Dim wysokoscPanelu As Integer = 0
    Public iloscWierszy As Integer = 0
    Public _TableLayoutPanel As New TableLayoutPanel
    ''' <summary>
    ''' Each of these three lists holds one inner list per row: left strips, right strips and
    ''' full-width rows. A row goes either into the first two lists or into the third.
    ''' </summary>
    Public listaLabelilewe As New List(Of List(Of Label))
    Public listaLabeliprawe As New List(Of List(Of Label))
    Public listaLabeliwlini As New List(Of List(Of Label))
    Public listaTekstow As New List(Of String)
    Dim tekst As String
    Dim randomNum As New Random()
    Public listaSlow As New List(Of String)
    Dim wybraneslowo As String
    Public punkty As Integer = 0

    Sub kreatorStrony(ByRef _panel As Panel)
        wybraneslowo = ""

        ' Every label got its own Font, so both the label and its font are disposed before the
        ' lists holding the only tracked references are cleared.
        For Each wiersz As List(Of Label) In listaLabelilewe.Concat(listaLabeliprawe).Concat(listaLabeliwlini)
            For Each stary As Label In wiersz
                Dim staraCzcionka As Font = stary.Font
                stary.Dispose()
                staraCzcionka.Dispose()
            Next
        Next
        listaLabelilewe.Clear()
        listaLabeliprawe.Clear()
        listaLabeliwlini.Clear()
        _panel.Controls.Clear()


        wysokoscPanelu = _panel.Height
        ' Rows are 23 pixels apart. For example, a 240-pixel panel gives 240 / 23 = 10.4, floored
        ' to 10 rows.
        iloscWierszy = Math.Floor(wysokoscPanelu / 23)

        Dim index As Integer = 0

        For licznik As Integer = 0 To iloscWierszy - 1

            Dim listalabel As New List(Of Label)
            ' These locals shadow the fields of the same name, so the finished row lists are added
            ' to the fields through Me.
            Dim listaLabelilewe As New List(Of Label)
            Dim listaLabeliprawe As New List(Of Label)
            Dim iloscszerokosci As Double = 0
            Dim iloscszerokosci2 As Double = 0

            If index < listaSlow.Count() Then

            Else
                Exit Sub
            End If


            ' Rows start as two strips 50 pixels wide, one at each edge, and the strips grow 10
            ' pixels per row while a strip fits in half the panel. At width 600, rows 0 to 25 are
            ' split (row 25: 300 <= 300), and later rows use the full width.
            If 50 + 10 * licznik <= _panel.Width / 2 Then
                Dim szrokoscstrony As Integer
                szrokoscstrony = 50 + 10 * licznik
                If szrokoscstrony >= _panel.Width Then
                    szrokoscstrony = _panel.Width
                End If
                ' The width is checked before each word, so a word is placed while the strip is
                ' not yet exceeded, and the last word may run past the strip. Each word advances
                ' the position by its width plus a 2-pixel gap.
                While iloscszerokosci <= szrokoscstrony
                    If (index < listaSlow.Count) Then
                    Else
                        Exit While
                    End If
                    ' n/ marks a line break from generujTekst and is consumed without creating a
                    ' label.
                    If listaSlow(index).ToString = "n/" Then
                        index += 1
                    Else
                        Dim label As New Label()
                        With label
                            .AutoSize = True
                            .Font = New Font("Arial", 12.25, FontStyle.Bold)
                            .BackColor = Color.White
                            .ForeColor = Color.LightGray
                            .Location = New Point(iloscszerokosci, 4 + 23 * licznik)
                            .Text = listaSlow(index).ToString
                            .Cursor = Cursors.Hand
                        End With
                        _panel.Controls.Add(label)
                        listaLabelilewe.Add(label)
                        index += 1
                        iloscszerokosci += (label.Width + 2)
                    End If
                End While
                Me.listaLabelilewe.Add(listaLabelilewe)

                While iloscszerokosci2 <= szrokoscstrony
                    If (index < listaSlow.Count) Then
                    Else
                        Exit While
                    End If
                    If listaSlow(index).ToString = "n/" Then
                        index += 1
                    Else
                        Dim label As New Label()
                        With label
                            .AutoSize = True
                            .Font = New Font("Arial", 12.25, FontStyle.Bold)
                            .BackColor = Color.White
                            .ForeColor = Color.LightGray
                            ' The right strip starts at Width - szrokoscstrony so it ends at the
                            ' right edge. For example, row 3 at width 600 starts at 600 - 80 =
                            ' 520.
                            .Location = New Point(_panel.Width - szrokoscstrony + iloscszerokosci2, 4 + 23 * licznik)
                            .Text = listaSlow(index).ToString
                            .Cursor = Cursors.Hand
                        End With
                        _panel.Controls.Add(label)
                        listaLabeliprawe.Add(label)
                        index += 1
                        iloscszerokosci2 += (label.Width + 2)

                    End If
                End While
                Me.listaLabeliprawe.Add(listaLabeliprawe)


            Else

                While iloscszerokosci <= _panel.Width
                    If (index < listaSlow.Count()) Then
                    Else
                        Exit While
                    End If
                    If listaSlow(index).ToString = "n/" Then
                        index += 1

                    Else
                        Dim label As New Label()
                        With label

                            .AutoSize = True
                            .Font = New Font("Arial", 12.25, FontStyle.Bold)
                            .ForeColor = Color.LightGray
                            .BackColor = Color.White
                            .Location = New Point(iloscszerokosci, 4 + 23 * licznik)
                            .Text = listaSlow(index).ToString

                            .Cursor = Cursors.Hand
                        End With

                        _panel.Controls.Add(label)
                        listalabel.Add(label)
                        index += 1
                        iloscszerokosci += (label.Width + 2)
                    End If
                End While

                Me.listaLabeliwlini.Add(listalabel)

            End If


        Next


    End Sub

    Sub generujTekst()

        listaTekstow.Clear()

        ' If the file is absent, tekst keeps whatever an earlier call read.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\data\cw\SzTe.txt") Then
            tekst = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\data\cw\SzTe.txt", Encoding.Default)
        End If

        If String.IsNullOrEmpty(tekst) Then
            MsgBox("Wystąpił bląd z twoją książką.")
        Else
            ' Each punctuation mark is made to be followed by a space, so the split on spaces
            ' separates it from the next word. A mark standing alone between spaces is first
            ' joined to the preceding word.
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

            ' vbLf becomes n/ before vbCr is stripped, so both LF and CR LF line endings turn into
            ' a single n/ marker, which kreatorStrony skips.
            tekst = Replace(tekst, vbLf, " n/ ")
            tekst = Replace(tekst, vbBack, " b/ ")
            tekst = Replace(tekst, vbCr, "")
            tekst = Replace(tekst, vbCrLf, " c/ ")
            tekst = Replace(tekst, vbFormFeed, " f/ ")
            tekst = Replace(tekst, vbCrLf, " l/ ")
            tekst = Replace(tekst, vbNullChar, " k/ ")
            tekst = Replace(tekst, """", " q/ ")
            tekst = Replace(tekst, vbTab, " t/ ")
            tekst = Replace(tekst, vbVerticalTab, " v/ ")

            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")


            ' Passages are separated by asterisks. Pieces of 10 characters or fewer are discarded,
            ' such as the empty piece after a trailing asterisk.
            Dim tablica() As String = tekst.Split("*")
            For i As Integer = 0 To tablica.Length - 1
                If tablica(i).Length > 10 Then
                    listaTekstow.Add(tablica(i))
                End If
            Next
        End If
    End Sub

    Sub WybierzIpodzielTekst()
        listaSlow.Clear()
        ' Next(0, Count) yields 0 to Count - 1. With no passages it returns 0, and the OrElse
        ' below stops before the empty list is indexed.
        Dim numer As Integer = randomNum.Next(0, listaTekstow.Count)

        If listaTekstow.Count = 0 OrElse listaTekstow(numer).Length = 0 Then
            MsgBox("Wystąpił bląd")
        Else
            listaSlow.Clear()
            Dim tablica() As String = listaTekstow(numer).Split(" ")
            listaSlow.Clear()

            For i As Integer = 0 To tablica.Length - 1
                ' Consecutive spaces leave empty entries in the split, and these are skipped here.
                If tablica(i).Length <> 0 Then
                    listaSlow.Add(tablica(i))

                End If
            Next
        End If
    End Sub
End Class
