''' <summary>
''' Turns a text file into a word-by-word reading page. generujTekst cleans the file's text and
''' splits it on "*" into passages. WybierzIpodzielTekst picks one passage at random and fills
''' listaSlow with its words, keeping short words joined to the next word. kreatorStrony places
''' those words as labels in columns on a panel, using kontroler as a cursor that carries over from
''' one page to the next. The calls must run in that order, and rysujLinie draws red guide lines
''' from the bottom of each column to the top of the next.
''' </summary>
Public Class Czytanie_slow_class
    Private wysokoscPanelu As Integer = 0
    Private szerokoscPanelu As Integer = 0
    Public iloscWierszy As Integer = 0
    Public ilosckolumn As Integer = 0
    Public _TableLayoutPanel As New TableLayoutPanel
    Public listaLabeliwlini As New List(Of Label)
    Public listaTekstow As New List(Of String)
    Dim tekst As String
    Dim randomNum As New Random
    Public listaSlow As New List(Of String)
    Public punkty As Integer = 0

    Dim koordynaty1 As New List(Of Integer)
    Dim koordynaty1_1 As New List(Of Integer)
    Dim koordynaty1_2 As New List(Of Integer)
    Public kontroler As Integer = 0
    Public Sub kreatorStrony(ByRef _panel As Panel) ' tworzenie panelu przygotowywanie strony 
        ' These three lists hold one entry per guide line, so clearing them keeps lines from
        ' earlier pages from being redrawn.
        koordynaty1.Clear()
        koordynaty1_1.Clear()
        koordynaty1_2.Clear()
        ' Each old label and its font is disposed before the panel's controls are cleared.
        For Each staryLabel As Label In listaLabeliwlini
            Dim staraCzcionka As Font = staryLabel.Font
            staryLabel.Dispose()
            staraCzcionka.Dispose()
        Next
        listaLabeliwlini.Clear()
        _panel.Controls.Clear()
        szerokoscPanelu = _panel.Width
        wysokoscPanelu = _panel.Height
        ' Rows are 23 px tall and columns 220 px wide; for a 460×500 panel, floor(500/23)=21 rows
        ' and floor(460/220)=2 columns.
        iloscWierszy = Math.Floor(wysokoscPanelu / 23)
        ilosckolumn = Math.Floor(szerokoscPanelu / 220)
        Dim tablicaz As Integer = 0
        Dim punk As Double = 0.0

        For l = 0 To ilosckolumn - 1  ' Column
            ' When the words run out at the start of a column, the cursor resets, a new passage is
            ' loaded and the page ends, so the new words show on the next call.
            If kontroler >= listaSlow.Count Then
                kontroler = 0
                WybierzIpodzielTekst()

                Exit For
            End If


            ' The loop stops at iloscWierszy-2, so the last row slot of each column stays empty.
            For k = 0 To iloscWierszy - 2  ' Row
                Dim lab As New Label
                ' Running out in the middle of a column ends only that column; the check at the
                ' start of the next column then loads a new passage.
                If kontroler >= listaSlow.Count Then
                    Exit For
                End If

                ' An "n/" token gets no label but still uses up a row slot.
                If listaSlow.Item(kontroler).ToString = "n/" Then

                    kontroler += 1

                Else

                    With lab
                        .AutoSize = True

                        .Font = New Font("Arial", 12.25, FontStyle.Bold)
                        .ForeColor = Color.LightGray
                        .BackColor = Color.White

                        ' The word at column 1, row 3 goes to (220, 73).
                        .Location = New Point(0 + (l * 220), 4 + (23 * k))
                        .Text = listaSlow.Item(kontroler).ToString
                    End With
                    _panel.Controls.Add(lab)
                    listaLabeliwlini.Add(lab)
                    kontroler += 1
                End If

                ' For the bottom row of every column except the last, this records the label's
                ' right edge, the row's top and a bend x of 150 plus the column offset.
                If Not l = ilosckolumn - 1 Then
                    If k = iloscWierszy - 2 Then 'rysowanie linii 

                        koordynaty1.Add(0 + (l * 220) + lab.Width)
                        koordynaty1_1.Add(4 + (23 * k))
                        koordynaty1_2.Add(150 + (l * 220))
                    End If
                End If
            Next
        Next
        ' Pending painting of the new labels is done first, so it does not cover the lines drawn
        ' next.
        _panel.Update()
        rysujLinie(_panel)

    End Sub
    ''' <summary>
    ''' For column 0, bottom row k=19, y is 441: a line runs from the label's end+15 to x=150 at y
    ''' 456, up to y 16, then right to x 220, where the next column starts.
    ''' </summary>
    Public Sub rysujLinie(ByRef _pan As Panel)
        Dim g As Graphics
        g = _pan.CreateGraphics
        Dim penz As New Pen(Color.Red, 2)
        For i = 0 To koordynaty1.Count - 1
            g.DrawLine(penz, koordynaty1.Item(i) + 15, koordynaty1_1.Item(i) + 15, koordynaty1_2.Item(i), koordynaty1_1.Item(i) + 15)
            g.DrawLine(penz, koordynaty1_2.Item(i), koordynaty1_1.Item(i) + 15, koordynaty1_2.Item(i), 16)
            g.DrawLine(penz, koordynaty1_2.Item(i), 16, koordynaty1_2.Item(i) + 70, 16)
        Next

        penz.Dispose()
        g.Dispose()
    End Sub

    Public Sub generujTekst()
        listaTekstow.Clear()
        ' If the file is missing, tekst keeps whatever text an earlier call loaded; the text is
        ' read with the system default encoding.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\data\pliki txt\tekst_sredni\SzTe.txt") Then
            tekst = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\data\pliki txt\tekst_sredni\SzTe.txt", System.Text.Encoding.Default)
        End If
        If tekst Is Nothing OrElse tekst.Length = 0 Then
            MsgBox("Wystąpił bląd z twoją książką.")
        Else
            ' Each punctuation mark is made to end in one space, e.g. "a,b" becomes "a, b". Line
            ' breaks become spaces, control characters and quotes are removed, and double spaces
            ' are halved once.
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
            tekst = Replace(tekst, " — ", " ")
            tekst = Replace(tekst, " —", " ")
            tekst = Replace(tekst, "— ", " ")
            tekst = Replace(tekst, vbLf, " ")
            tekst = Replace(tekst, vbBack, "")
            tekst = Replace(tekst, vbCr, "")
            tekst = Replace(tekst, vbCrLf, "")
            tekst = Replace(tekst, vbFormFeed, "")
            tekst = Replace(tekst, vbCrLf, "")
            tekst = Replace(tekst, vbNullChar, "")
            tekst = Replace(tekst, """", "")
            tekst = Replace(tekst, vbTab, "")
            tekst = Replace(tekst, vbVerticalTab, "")
            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")

            ' Passages are split on "*", and pieces of 10 characters or fewer are dropped.
            Dim splited As String() = tekst.Split(New Char() {"*"c})
            Dim connector As String = ""

            For i = 0 To splited.Length - 1
                If splited(i).Length > 10 Then
                    listaTekstow.Add(splited(i))
                End If
            Next
        End If
    End Sub
    Public Sub WybierzIpodzielTekst()
        listaSlow.Clear()
        ' With an empty list, Next(0, 0) returns 0, and the OrElse check below stops before that
        ' index is used.
        Dim ilosc As Integer = randomNum.Next(0, listaTekstow.Count)

        If listaTekstow.Count = 0 OrElse listaTekstow.Item(ilosc).Length = 0 Then
            MsgBox("Wystąpił bląd")
        Else
            ' A word of up to 3 characters waits in connector and is joined to the next word. For
            ' example, "a to dom" gives "a to" and "dom". The last word is always added, with any
            ' waiting word joined to it.
            Dim splited1 As String() = listaTekstow.Item(ilosc).Split(New Char() {" "c})
            Dim connector As String = ""
            listaSlow.Clear()

            For i = 0 To splited1.Length - 1
                If i = splited1.Length - 1 Then
                    If connector <> "" Then
                        listaSlow.Add(connector & " " & splited1(i))
                        connector = ""
                    Else
                        listaSlow.Add(splited1(i))
                    End If
                Else
                    If (splited1(i).Length <= 3) And connector = "" Then
                        connector = splited1(i).ToString
                    Else
                        If connector <> "" Then
                            listaSlow.Add(connector & " " & splited1(i))
                            connector = ""
                        Else
                            listaSlow.Add(splited1(i))
                        End If
                    End If
                End If
            Next
        End If
    End Sub
End Class
