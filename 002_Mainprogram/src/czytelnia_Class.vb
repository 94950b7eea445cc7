' Lays out a reading page of WinForms labels on a panel, pours a word list into it row by row, and
' loads and normalises the text those words come from. kreatorStrony must run first: it sizes the
' rows from the font, sets the pixel width and character cap that every fill loop uses, and
' creates the visible black and gray label lists plus a set of off-screen test labels. budujstrone
' fills one page from a given word index and reports back through shared fields how many words it
' placed and which letters to paint red. Test runs the same wrapping over the whole list on the
' test labels to record where each page starts and which page holds the saved bookmark.
' WyborRodzajuKodowania and parseUsingPDFBox produce the raw text, przygotuj_tekst turns line
' feeds into "///n" marker tokens that the fill loops treat as forced line ends, and fiksacje cuts
' one gray row into shorter pieces.
Imports System.IO
Imports org.apache.pdfbox
Imports org.apache.pdfbox.pdmodel
Imports org.apache.pdfbox.util

Public Class czytelnia_Class


    ''' <summary>
    ''' Number of rows that fit vertically in one column; set by kreatorStrony and used as the
    ''' per-column row count in both layouts.
    ''' </summary>
    Public iloscWierszy As Integer = 0
    Public _TableLayoutPanel As New TableLayoutPanel
    Private wysokoscPanelu As Integer = 0

    ''' <summary>
    ''' Parallel per-row lists: entry k of listaLabeli (black text) and of listaLabeli_szare (light
    ''' gray text) sit at the same spot, so a row can be shown in either style; in two-column mode
    ''' the first iloscWierszy entries are the left column.
    ''' </summary>
    Public listaLabeli, listaLabeli_szare As New List(Of Label)
    ''' <summary>
    ''' These labels are never added to any panel; Test fills them only to find where pages break,
    ''' so nothing changes on screen.
    ''' </summary>
    Public listaLabeliTestowa As New List(Of Label)
    ''' <summary>
    ''' Every size in the class derives from this font: row height is Round(Size / 0.62), which is
    ''' 23 px for the default 14.25.
    ''' </summary>
    Public FontStandard As New System.Drawing.Font("Arial", 14.25, FontStyle.Bold)
    Public kolortekstu As Color = Color.Black
    ''' <summary>
    ''' Character cap for one row: the fill loops stop adding words once a row's Text.Length exceeds
    ''' it, alongside the pixel test against szerokoscPanelu. kreatorStrony recomputes it from the
    ''' font.
    ''' </summary>
    Dim szerokosc As Integer = 65
    ''' <summary>
    ''' Usable pixel width of one column: panel width minus 10, halved again in two-column mode.
    ''' </summary>
    Dim szerokoscPanelu As Integer
    Public kolorTlaKartki As Color = Color.White
    ''' <summary>
    ''' Semi-transparent (alpha 100) background used to stripe every second gray row.
    ''' </summary>
    Public kolorPodswietlenia As Color = Color.FromArgb(100, 192, 255, 192)
    ''' <summary>
    ''' Carried words for a row that overflowed: NowyWiersz1 serves both gray modes, NowyWiersz2
    ''' plain black, NowyWiersz3 black with red letters; budujstrone clears all three at its start.
    ''' </summary>
    Public NowyWiersz1 As String = "", NowyWiersz2 As String = "", NowyWiersz3 As String = ""
    ''' <summary>
    ''' Letters to paint red on the current page, each as (letter, row index, pixel offset of that
    ''' letter from the row's left edge).
    ''' </summary>
    Public listaczerwona As New List(Of Tuple(Of String, Integer, Integer))
    ''' <summary>
    ''' Only words longer than this many characters get a red letter.
    ''' </summary>
    Public WielkoscSlow As Integer = 3
    ''' <summary>
    ''' 1-based position of the red letter within each word; 0 means a random position per word.
    ''' budujstrone overwrites this field while it works and restores it on exit.
    ''' </summary>
    Public iloscliterczerwonych As Integer = 1
    ''' <summary>
    ''' Words placed by the last budujstrone call; "///n" markers are consumed but not counted.
    ''' </summary>
    Public ilosc_slow_na_stronie As Integer = 0

    ''' <summary>
    ''' One generator shared across calls, so successive random letter picks differ.
    ''' </summary>
    Private rand As Random = New Random()

    ''' <summary>
    ''' Word index reached by Test; it keeps its value after Test returns.
    ''' </summary>
    Public testowylicznik As Integer = 0
    ''' <summary>
    ''' Carried word for Test; unlike the budujstrone buffers it survives from one test page to the
    ''' next, so a word pushed off a page starts the following one.
    ''' </summary>
    Dim testowyNowyWiersz As String = ""

    ''' <summary>
    ''' Builds the label grid for a panel. gazeta 0 makes one column and gazeta 1 makes two columns
    ''' of half width; any other value only clears the lists and recomputes the row count.
    ''' </summary>
    Public Sub kreatorStrony(ByRef _panel As System.Windows.Forms.Panel, gazeta As Integer)
        Dim G As Size
        wysokoscPanelu = _panel.Height()
        szerokoscPanelu = _panel.Width - 10

        ' Rows = floor(height / row height). Example: a height of 460 with the 14.25 font gives a
        ' row height of Round(22.98) = 23, so 20 rows.
        iloscWierszy = Math.Floor(wysokoscPanelu / Math.Round(FontStandard.Size / 0.62))

        ' The lists are emptied before refilling so that list indices line up with the rows of the
        ' new layout.
        listaLabeli_szare.Clear()
        listaLabeli.Clear()
        listaLabeliTestowa.Clear()

        If gazeta = 0 Then
            '' Placeholder
            Dim placeholder As String = "a"
            ' The width of one "a" in the current font stands in for an average character; twice
            ' the number of such characters that fit gives the row's character cap. Example: 600
            ' px / 20 px = 30, so szerokosc = 60.
            G = TextRenderer.MeasureText(placeholder, FontStandard)
            szerokosc = Math.Round(szerokoscPanelu / G.Width) * 2

            For i = 0 To iloscWierszy - 1
                Dim MyLabelA As New Label
                With MyLabelA
                    .AutoSize = True
                    ' Capping the height at one row keeps an AutoSize label from growing onto the
                    ' next row, and capping the width keeps it inside the column.
                    .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                    .Font = FontStandard
                    .ForeColor = kolortekstu
                    .BackColor = kolorTlaKartki
                    ' Row i sits 4 px from the top plus i row heights; for example, row 3 is at 4
                    ' + 23 * 3 = 73.
                    .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (i))
                End With

                ' Gray twin of the row at the identical position; budujstrone fills one set or the
                ' other depending on its szara argument.
                Dim MyLabelB As New Label
                With MyLabelB
                    .AutoSize = True
                    .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                    .Font = FontStandard
                    .BackColor = kolorTlaKartki
                    .ForeColor = Color.LightGray
                    .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (i))
                End With

                _panel.Controls().Add(MyLabelB)
                _panel.Controls().Add(MyLabelA)

                ' Both lists grow in the same row order, so a list index equals the row number
                ' counted from the top.
                listaLabeli_szare.Add(MyLabelB)
                listaLabeli.Add(MyLabelA)

            Next

            ' Test labels have a fixed size with AutoSize off, one per visible row, so their
            ' wrapping matches the visible rows without being displayed.
            For d = 0 To iloscWierszy - 1
                Dim MyLabelTestowy As New Label
                With MyLabelTestowy
                    .AutoSize = False
                    .Size = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                    .Font = FontStandard
                    .ForeColor = kolortekstu
                    .BackColor = kolorTlaKartki
                    .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (d))
                End With
                listaLabeliTestowa.Add(MyLabelTestowy)
            Next
        ElseIf gazeta = 1 Then
            ' Each column gets half the width; the halved value is also what the fill loops
            ' compare rendered row widths against.
            szerokoscPanelu = szerokoscPanelu / 2
            '' Placeholder
            Dim placeholder As String = "a"
            G = TextRenderer.MeasureText(placeholder, FontStandard)
            szerokosc = Math.Round(szerokoscPanelu / G.Width) * 2

            ' Left column: its rows are appended first, so text poured in list order runs down the
            ' left column before the right one.
            For i = 0 To iloscWierszy - 1
                Dim MyLabelA As New Label
                If i <= iloscWierszy - 1 Then
                    With MyLabelA
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .ForeColor = kolortekstu
                        .BackColor = kolorTlaKartki
                        .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (i))
                    End With
                    Dim MyLabelB As New Label
                    With MyLabelB
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .BackColor = kolorTlaKartki
                        .ForeColor = Color.LightGray
                        .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (i))
                    End With
                    _panel.Controls().Add(MyLabelB)
                    _panel.Controls().Add(MyLabelA)

                    listaLabeli_szare.Add(MyLabelB)
                    listaLabeli.Add(MyLabelA)
                Else
                    With MyLabelA
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .ForeColor = kolortekstu
                        .BackColor = kolorTlaKartki
                        .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (i - (iloscWierszy - 1)))
                    End With
                    Dim MyLabelB As New Label
                    With MyLabelB
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .BackColor = kolorTlaKartki
                        .ForeColor = Color.LightGray
                        .Location = New System.Drawing.Point(4, 4 + Math.Round(FontStandard.Size / 0.62) * (i - (iloscWierszy - 1)))
                    End With
                    _panel.Controls().Add(MyLabelB)
                    _panel.Controls().Add(MyLabelA)

                    listaLabeli_szare.Add(MyLabelB)
                    listaLabeli.Add(MyLabelA)
                End If

            Next

            ' Right column: the same rows shifted right by one column width and appended after the
            ' left column, so their list indices start at iloscWierszy.
            For i = 0 To iloscWierszy - 1
                Dim MyLabel As New Label
                If i <= iloscWierszy - 1 Then
                    With MyLabel
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .ForeColor = kolortekstu
                        .BackColor = kolorTlaKartki
                        .Location = New Point(szerokoscPanelu + 4, 4 + Math.Round(FontStandard.Size / 0.62) * (i))
                    End With
                    Dim MyLabelB As New Label
                    With MyLabelB
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .BackColor = kolorTlaKartki
                        .ForeColor = Color.LightGray
                        .Location = New Point(szerokoscPanelu + 4, 4 + Math.Round(FontStandard.Size / 0.62) * (i))
                    End With
                    _panel.Controls().Add(MyLabelB)
                    _panel.Controls().Add(MyLabel)

                    listaLabeli_szare.Add(MyLabelB)
                    listaLabeli.Add(MyLabel)
                Else
                    With MyLabel
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .ForeColor = kolortekstu
                        .BackColor = kolorTlaKartki
                        .Location = New Point(szerokoscPanelu + 4, 4 + Math.Round(FontStandard.Size / 0.62) * (i - (iloscWierszy - 1)))
                    End With
                    Dim MyLabelB As New Label
                    With MyLabelB
                        .AutoSize = True
                        .MaximumSize = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                        .Font = FontStandard
                        .BackColor = kolorTlaKartki
                        .ForeColor = Color.LightGray
                        .Location = New Point(szerokoscPanelu + 4, 4 + Math.Round(FontStandard.Size / 0.62) * (i - (iloscWierszy - 1)))
                    End With
                    _panel.Controls().Add(MyLabelB)
                    _panel.Controls().Add(MyLabel)

                    listaLabeli_szare.Add(MyLabelB)
                    listaLabeli.Add(MyLabel)
                End If
            Next

            ' d runs from 0 to 2 * iloscWierszy - 1, giving one test label per row of both
            ' columns; for example, 20 rows make 40.
            For d = 0 To (iloscWierszy - 1) * 2 + 1
                Dim MyLabelTestowy As New Label
                With MyLabelTestowy
                    .AutoSize = False
                    .Size = New System.Drawing.Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                    .Font = FontStandard
                    .ForeColor = kolortekstu
                    .BackColor = kolorTlaKartki
                    .Location = New Point(szerokoscPanelu + 4, 4 + Math.Round(FontStandard.Size / 0.62) * (d - (iloscWierszy - 1)))
                End With
                listaLabeliTestowa.Add(MyLabelTestowy)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills one page from word index start. szara picks the gray label set and czerwone turns on
    ''' red-letter bookkeeping, and each of the four combinations has its own copy of the same
    ''' wrapping loop. Results stay in the labels, ilosc_slow_na_stronie and listaczerwona;
    ''' timerowebudowaniezCzerwienia comes back True only for gray with red, and kolorLabeli is a
    ''' gray level used only for black text with red letters.
    ''' </summary>
    Public Sub budujstrone(start As Integer, szara As Boolean, czerwone As Boolean, ByRef ListaSlow As List(Of String), ByRef timerowebudowaniezCzerwienia As Boolean, ByVal kolorLabeli As Integer)
        ' Per-page state is reset on every call, so a word carried past the last row is not
        ' remembered; its index is also never passed, so that word stays unplaced on this page.
        ilosc_slow_na_stronie = 0
        listaczerwona.Clear()
        NowyWiersz3 = ""
        NowyWiersz1 = ""
        NowyWiersz2 = ""
        timerowebudowaniezCzerwienia = False

        Dim indexslowa As Integer = start
        ' Snapshot of the red-letter setting: a 0 here keeps choosing a fresh random position for
        ' each word even though the field itself is overwritten with every pick.
        Dim ilosc_czerwonych_liter As Integer = iloscliterczerwonych
        If szara = True Then
            If czerwone = True Then
                timerowebudowaniezCzerwienia = True
                ' For each row, reset its text and style, then add words until the row is full,
                ' the text runs out or a "///n" marker ends the line.
                For linijka_label As Integer = 0 To listaLabeli_szare.Count - 1
                    listaLabeli_szare(linijka_label).Text = ""

                    ' flaga marks an empty row, so the first word goes in without a leading space.
                    Dim flaga As Boolean = True
                    listaLabeli_szare(linijka_label).ForeColor = Color.LightGray

                    ' Striping reads CheckBox1 on the reading form directly: when it is checked,
                    ' zero-based rows 1, 3, 5 and so on get the highlight.
                    If My.Forms.CzytelniaForm.CheckBox1.Checked = True Then

                        If (linijka_label + 1) Mod 2 = 0 Then
                            listaLabeli_szare(linijka_label).BackColor = kolorPodswietlenia
                        Else : listaLabeli_szare(linijka_label).BackColor = Color.Transparent
                        End If
                    Else : listaLabeli_szare(linijka_label).BackColor = Color.Transparent
                    End If

                    ' Once the text is used up, the remaining rows stay blank and the loop moves
                    ' on instead of reading past the list.
                    If indexslowa = ListaSlow.Count Then
                        Continue For
                    End If

                    ' The character cap is a coarse limit; the pixel measurement below decides
                    ' where the row actually breaks.
                    While listaLabeli_szare(linijka_label).Text.Length <= szerokosc
                        If indexslowa = ListaSlow.Count Then
                            Exit While
                        End If

                        ' A marker produced by przygotuj_tekst ends the row and is consumed; any
                        ' pending carried word is written out first.
                        If ListaSlow(indexslowa).ToString = "///n" Then
                            If NowyWiersz1.Length > 0 Then
                                listaLabeli_szare(linijka_label).Text += NowyWiersz1
                                If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                    If ilosc_czerwonych_liter = 0
                                        ' rand.Next(1, n) returns 1 to n-1, so a random pick never
                                        ' falls on a word's last letter.
                                        iloscliterczerwonych = rand.Next(1, NowyWiersz1.Length)
                                    End If
                                    Dim _width As Integer = TextRenderer.MeasureText(NowyWiersz1, FontStandard).Width
                                    Dim _width2 As Integer = TextRenderer.MeasureText(NowyWiersz1.Substring(iloscliterczerwonych - 1), FontStandard).Width
                                    listaczerwona.Add(Tuple.Create(NowyWiersz1.Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                End If
                                indexslowa += 1
                                ilosc_slow_na_stronie += 1
                                NowyWiersz1 = ""
                                Exit While
                            Else : indexslowa += 1
                                Exit While
                            End If
                        Else
                            ' A word deferred from the previous row is placed first with no width
                            ' test, so even a word wider than the whole row still makes progress
                            ' instead of being deferred forever.
                            If NowyWiersz1.Length > 0 Then
                                listaLabeli_szare(linijka_label).Text += NowyWiersz1
                                If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                        If ilosc_czerwonych_liter = 0
                                            iloscliterczerwonych = rand.Next(1, NowyWiersz1.Length)
                                        End If
                                        Dim _width As Integer = TextRenderer.MeasureText(NowyWiersz1, FontStandard).Width
                                        Dim _width2 As Integer = TextRenderer.MeasureText(NowyWiersz1.Substring(iloscliterczerwonych - 1), FontStandard).Width
                                        listaczerwona.Add(Tuple.Create(NowyWiersz1.Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                    End If
                                    flaga = False
                                    indexslowa += 1
                                    ilosc_slow_na_stronie += 1
                                NowyWiersz1 = ""
                            Else
                                ' Measures the row as it would look with the next word added; the
                                ' joining space is counted even on an empty row.
                                Dim rozmiar = TextRenderer.MeasureText(listaLabeli_szare(linijka_label).Text + " " + ListaSlow(indexslowa), FontStandard)
                                If rozmiar.Width > szerokoscPanelu Then
                                    ' The word does not fit, so it is remembered and the row ends.
                                    ' indexslowa stays on this word; the next row appends the
                                    ' carry and then steps past it.
                                    NowyWiersz1 = ListaSlow(indexslowa)
                                    Exit While
                                Else
                                    If flaga = True Then
                                        listaLabeli_szare(linijka_label).Text += ListaSlow(indexslowa)
                                        If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                            If ilosc_czerwonych_liter = 0
                                                iloscliterczerwonych = rand.Next(1, ListaSlow(indexslowa).Length)
                                            End If
                                            ' For the row's first word, the red letter's offset is
                                            ' the width of the whole word minus the width of its
                                            ' tail from the chosen letter. Example: "kota" with
                                            ' position 2 gives width("kota") - width("ota"),
                                            ' roughly the pixels taken by "k".
                                            Dim _width As Integer = TextRenderer.MeasureText(ListaSlow(indexslowa), FontStandard).Width
                                            ' With a fixed position larger than the word's length,
                                            ' Substring throws ArgumentOutOfRangeException, so
                                            ' iloscliterczerwonych must stay within every word
                                            ' longer than WielkoscSlow.
                                            Dim _width2 As Integer = TextRenderer.MeasureText(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1), FontStandard).Width
                                            listaczerwona.Add(Tuple.Create(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                        End If
                                        ilosc_slow_na_stronie += 1
                                        flaga = False
                                    Else
                                        If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                            If ilosc_czerwonych_liter = 0
                                                iloscliterczerwonych = rand.Next(1, ListaSlow(indexslowa).Length)
                                            End If
                                            ' For later words the whole row plus the new word is
                                            ' measured, so the offset counts from the row start.
                                            ' Example: row "Ala ma" plus "kota" at position 2
                                            ' gives width("Ala ma kota") - width("ota").
                                            Dim _width As Integer = TextRenderer.MeasureText(listaLabeli_szare(linijka_label).Text + " " + ListaSlow(indexslowa), FontStandard).Width
                                            Dim _width2 As Integer = TextRenderer.MeasureText(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1), FontStandard).Width
                                            listaczerwona.Add(Tuple.Create(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                        End If
                                        ilosc_slow_na_stronie += 1
                                        listaLabeli_szare(linijka_label).Text += " " + ListaSlow(indexslowa)
                                    End If

                                End If
                                indexslowa += 1
                            End If
                        End If
                    End While
                Next
            Else
                ' Gray rows without red letters: the same wrapping and striping, with no entries
                ' added to listaczerwona.
                For linijka_label As Integer = 0 To listaLabeli_szare.Count - 1
                    listaLabeli_szare(linijka_label).Text = ""

                    Dim flaga As Boolean = True
                    listaLabeli_szare(linijka_label).ForeColor = Color.LightGray

                    If My.Forms.CzytelniaForm.CheckBox1.Checked = True Then

                        If (linijka_label + 1) Mod 2 = 0 Then
                            listaLabeli_szare(linijka_label).BackColor = kolorPodswietlenia
                        Else : listaLabeli_szare(linijka_label).BackColor = Color.Transparent
                        End If
                    Else : listaLabeli_szare(linijka_label).BackColor = Color.Transparent
                    End If

                    If indexslowa = ListaSlow.Count Then
                        Continue For
                    End If

                    While listaLabeli_szare(linijka_label).Text.Length <= szerokosc
                        If indexslowa = ListaSlow.Count Then
                            Exit While
                        End If

                        If ListaSlow(indexslowa).ToString = "///n" Then
                            If NowyWiersz1.Length > 0 Then
                                listaLabeli_szare(linijka_label).Text += NowyWiersz1
                                indexslowa += 1
                                NowyWiersz1 = ""
                                ilosc_slow_na_stronie += 1
                                Exit While
                            Else : indexslowa += 1
                                Exit While
                            End If
                        Else
                            If NowyWiersz1.Length > 0 Then
                                listaLabeli_szare(linijka_label).Text += NowyWiersz1
                                flaga = False
                                indexslowa += 1
                                ilosc_slow_na_stronie += 1
                                NowyWiersz1 = ""
                            Else
                                Dim rozmiar = TextRenderer.MeasureText(listaLabeli_szare(linijka_label).Text + " " + ListaSlow(indexslowa), FontStandard)
                                If rozmiar.Width > szerokoscPanelu Then
                                    NowyWiersz1 = ListaSlow(indexslowa)
                                    Exit While
                                Else
                                    If flaga = True Then
                                        listaLabeli_szare(linijka_label).Text += ListaSlow(indexslowa)
                                        flaga = False
                                        ilosc_slow_na_stronie += 1
                                    Else
                                        listaLabeli_szare(linijka_label).Text += " " + ListaSlow(indexslowa)
                                        ilosc_slow_na_stronie += 1
                                    End If
                                End If
                                indexslowa += 1
                            End If
                        End If
                    End While
                Next
            End If
        Else
            If czerwone = True Then
                ' Black rows with red letters: the same wrapping and offset rules, using their own
                ' carry buffer NowyWiersz3.
                For linijka_label As Integer = 0 To listaLabeli.Count - 1
                    Dim flaga As Boolean = True
                    listaLabeli(linijka_label).Text = ""
                    listaLabeli(linijka_label).BackColor = Color.Transparent
                    ' kolorLabeli is used for R, G and B alike, so it must lie between 0 and 255
                    ' or FromArgb throws; 0 gives black and 255 white.
                    listaLabeli(linijka_label).ForeColor = Color.FromArgb(kolorLabeli, kolorLabeli, kolorLabeli)
                    If indexslowa = ListaSlow.Count Then
                        Continue For
                    End If

                    While listaLabeli(linijka_label).Text.Length <= szerokosc
                        If indexslowa = ListaSlow.Count Then
                            Exit While
                        End If
                        If ListaSlow(indexslowa).ToString = "///n" Then
                            If NowyWiersz3.Length > 0 Then
                                listaLabeli(linijka_label).Text += NowyWiersz3
                                If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                    If ilosc_czerwonych_liter = 0
                                        iloscliterczerwonych = rand.Next(1, NowyWiersz3.Length)
                                    End If
                                    Dim _width As Integer = TextRenderer.MeasureText(NowyWiersz3, FontStandard).Width
                                    Dim _width2 As Integer = TextRenderer.MeasureText(NowyWiersz3.Substring(iloscliterczerwonych - 1), FontStandard).Width
                                    listaczerwona.Add(Tuple.Create(NowyWiersz3.Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                End If
                                flaga = False
                                indexslowa += 1
                                NowyWiersz3 = ""
                                ilosc_slow_na_stronie += 1
                                Exit While
                            Else : indexslowa += 1
                                Exit While
                            End If
                        Else
                            If NowyWiersz3.Length > 0 Then
                                listaLabeli(linijka_label).Text += NowyWiersz3

                                If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                        If ilosc_czerwonych_liter = 0
                                        iloscliterczerwonych = rand.Next(1, NowyWiersz3.Length)
                                    End If
                                        Dim _width As Integer = TextRenderer.MeasureText(NowyWiersz3, FontStandard).Width
                                        Dim _width2 As Integer = TextRenderer.MeasureText(NowyWiersz3.Substring(iloscliterczerwonych - 1), FontStandard).Width
                                        listaczerwona.Add(Tuple.Create(NowyWiersz3.Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                    End If
                                    flaga = False
                                    indexslowa += 1
                                NowyWiersz3 = ""
                                ilosc_slow_na_stronie += 1
                            Else
                                ' As in the gray branches, the pixel test uses the column width,
                                ' which is halved in two-column mode.
                                Dim rozmiar = TextRenderer.MeasureText(listaLabeli(linijka_label).Text + " " + ListaSlow(indexslowa), FontStandard)
                                If rozmiar.Width > szerokoscPanelu Then
                                    NowyWiersz3 = ListaSlow(indexslowa)
                                    Exit While
                                Else
                                    If flaga = True Then
                                        listaLabeli(linijka_label).Text += ListaSlow(indexslowa)
                                        If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                            If ilosc_czerwonych_liter = 0
                                                iloscliterczerwonych = rand.Next(1, ListaSlow(indexslowa).Length)
                                            End If
                                            Dim _width As Integer = TextRenderer.MeasureText(ListaSlow(indexslowa), FontStandard).Width
                                            Dim _width2 As Integer = TextRenderer.MeasureText(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1), FontStandard).Width
                                            listaczerwona.Add(Tuple.Create(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                        End If
                                        ilosc_slow_na_stronie += 1

                                        flaga = False
                                    Else
                                        If ListaSlow(indexslowa).Length > WielkoscSlow Then
                                            If ilosc_czerwonych_liter = 0
                                                iloscliterczerwonych = rand.Next(1, ListaSlow(indexslowa).Length)
                                            End If
                                            Dim _width As Integer = TextRenderer.MeasureText(listaLabeli(linijka_label).Text + " " + ListaSlow(indexslowa), FontStandard).Width
                                            Dim _width2 As Integer = TextRenderer.MeasureText(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1), FontStandard).Width
                                            listaczerwona.Add(Tuple.Create(ListaSlow(indexslowa).Substring(iloscliterczerwonych - 1, 1), linijka_label, _width - _width2))
                                        End If
                                        ilosc_slow_na_stronie += 1
                                        listaLabeli(linijka_label).Text += " " + ListaSlow(indexslowa)
                                    End If
                                End If
                                indexslowa += 1
                            End If
                        End If
                    End While
                Next
            Else
                ' Plain black rows: ForeColor is not touched here, so text keeps whatever colour
                ' the labels already have.
                For linijka_label As Integer = 0 To listaLabeli.Count - 1
                    Dim flaga As Boolean = True
                    listaLabeli(linijka_label).Text = ""
                    listaLabeli(linijka_label).BackColor = Color.Transparent
                    If indexslowa = ListaSlow.Count Then
                        Continue For
                    End If

                    While listaLabeli(linijka_label).Text.Length <= szerokosc
                        If indexslowa = ListaSlow.Count Then
                            Exit While
                        End If
                        If ListaSlow(indexslowa).ToString = "///n" Then
                            If NowyWiersz2.Length > 0 Then
                                listaLabeli(linijka_label).Text += NowyWiersz2
                                flaga = False
                                indexslowa += 1
                                NowyWiersz2 = ""
                                ilosc_slow_na_stronie += 1
                                Exit While
                            Else
                                indexslowa += 1
                                Exit While
                            End If
                        Else
                            If NowyWiersz2.Length > 0 Then
                                listaLabeli(linijka_label).Text += NowyWiersz2
                                indexslowa += 1
                                NowyWiersz2 = ""
                                ilosc_slow_na_stronie += 1
                                flaga = False
                            Else
                                Dim rozmiar = TextRenderer.MeasureText(listaLabeli(linijka_label).Text + " " + ListaSlow(indexslowa), FontStandard)
                                If rozmiar.Width > szerokoscPanelu Then
                                    NowyWiersz2 = ListaSlow(indexslowa)
                                    Exit While
                                Else
                                    If flaga = True Then
                                        listaLabeli(linijka_label).Text += ListaSlow(indexslowa)
                                        flaga = False
                                        ilosc_slow_na_stronie += 1
                                    Else
                                        listaLabeli(linijka_label).Text += " " + ListaSlow(indexslowa)
                                        ilosc_slow_na_stronie += 1
                                    End If
                                End If
                                indexslowa += 1
                            End If
                        End If

                    End While
                Next
            End If
        End If
        ' Restores the caller's setting so random picks made on this page do not become the fixed
        ' position for later calls.
        iloscliterczerwonych = ilosc_czerwonych_liter
    End Sub

    ''' <summary>
    ''' Loads the file at Forma_podstawowa.sciezkadoczytelnia into tekst. With wewZew False the
    ''' encoding comes from Menu_glowne._encoder and is mirrored onto two radio buttons of the
    ''' reading form; with wewZew True it comes from whichever of RadioButton1 to RadioButton7 is
    ''' checked.
    ''' </summary>
    Public Sub WyborRodzajuKodowania(ByRef tekst As String, ByVal wewZew As Boolean)
        If wewZew = False Then
            ' If the file does not exist, nothing is read and tekst keeps its previous value.
            If File.Exists(My.Forms.Forma_podstawowa.sciezkadoczytelnia) Then
                ' The extension test ignores case, so ".PDF" also takes the PDF route, which
                ' returns right after extraction and skips the encoding choice.
                If Path.GetExtension(My.Forms.Forma_podstawowa.sciezkadoczytelnia).ToLower = ".pdf" Then
                    MsgBox("Wybrano plik PDF, zaraz nastąpi jego konwersja do pliku txt. Cierpliwości i nie wyłączaj programu, w zależności od wielkości takiego pliku konwersja może zająć trochę czasu. Zostaniesz poinformowany, gdy konwersja zostanie ukończona.")
                    tekst = parseUsingPDFBox(My.Forms.Forma_podstawowa.sciezkadoczytelnia)
                    Exit Sub
                Else
                    ' Encoder codes: 0 system default, 1 UTF-8, 2 UTF-7, 3 UTF-32, 4 UTF-16
                    ' little-endian, 5 UTF-16 big-endian, 6 ASCII. Each code also checks a
                    ' matching pair of radio buttons so the form shows the choice, and any other
                    ' code reads nothing.
                    If My.Forms.Menu_glowne._encoder = 0 Then
                        ' File.ReadAllText still honours a byte order mark at the start of the
                        ' file, which can take precedence over the requested encoding.
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.Default)
                        My.Forms.CzytelniaForm.RadioButton1.Checked = True
                        My.Forms.CzytelniaForm.RadioButton14.Checked = True
                    End If
                    If My.Forms.Menu_glowne._encoder = 1 Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.UTF8)
                        My.Forms.CzytelniaForm.RadioButton2.Checked = True
                        My.Forms.CzytelniaForm.RadioButton16.Checked = True
                    End If
                    If My.Forms.Menu_glowne._encoder = 2 Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.UTF7)
                        My.Forms.CzytelniaForm.RadioButton3.Checked = True
                        My.Forms.CzytelniaForm.RadioButton15.Checked = True
                    End If
                    If My.Forms.Menu_glowne._encoder = 3 Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.UTF32)
                        My.Forms.CzytelniaForm.RadioButton4.Checked = True
                        My.Forms.CzytelniaForm.RadioButton13.Checked = True
                    End If
                    If My.Forms.Menu_glowne._encoder = 4 Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.Unicode)
                        My.Forms.CzytelniaForm.RadioButton5.Checked = True
                        My.Forms.CzytelniaForm.RadioButton12.Checked = True
                    End If
                    If My.Forms.Menu_glowne._encoder = 5 Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.BigEndianUnicode)
                        My.Forms.CzytelniaForm.RadioButton6.Checked = True
                        My.Forms.CzytelniaForm.RadioButton10.Checked = True
                    End If
                    If My.Forms.Menu_glowne._encoder = 6 Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.ASCII)
                        My.Forms.CzytelniaForm.RadioButton7.Checked = True
                        My.Forms.CzytelniaForm.RadioButton8.Checked = True
                    End If
                End If
            End If
        Else
            ' In this branch the extension is tested before the file's existence is checked.
            If Path.GetExtension(My.Forms.Forma_podstawowa.sciezkadoczytelnia).ToLower = ".pdf" Then
                MsgBox("Wybrano plik PDF, zaraz nastąpi jego konwersja do pliku txt. Cierpliwości i nie wyłączaj programu, w zależności od wielkości takiego pliku konwersja może zająć trochę czasu. Zostaniesz poinformowany, gdy konwersja zostanie ukończona.")
                tekst = parseUsingPDFBox(My.Forms.Forma_podstawowa.sciezkadoczytelnia)
                Exit Sub
            Else
                If File.Exists(My.Forms.Forma_podstawowa.sciezkadoczytelnia) Then
                    ' The radio buttons are tested one after another; if more than one were
                    ' checked, the last matching read would win, and if none is checked tekst is
                    ' unchanged.
                    If My.Forms.CzytelniaForm.RadioButton1.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.Default)
                    End If
                    If My.Forms.CzytelniaForm.RadioButton2.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.UTF8)
                    End If
                    If My.Forms.CzytelniaForm.RadioButton3.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.UTF7)
                    End If
                    If My.Forms.CzytelniaForm.RadioButton4.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.UTF32)
                    End If
                    If My.Forms.CzytelniaForm.RadioButton5.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.Unicode)
                    End If
                    If My.Forms.CzytelniaForm.RadioButton6.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.BigEndianUnicode)
                    End If
                    If My.Forms.CzytelniaForm.RadioButton7.Checked = True Then
                        tekst = File.ReadAllText(My.Forms.Forma_podstawowa.sciezkadoczytelnia, System.Text.Encoding.ASCII)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Extracts plain text from a PDF with PDFBox's PDFTextStripper and reports the elapsed minutes
    ''' in a message box. There is no Catch, so load or extraction errors reach the caller, while
    ''' Finally still closes the document.
    ''' </summary>
    Private Shared Function parseUsingPDFBox(ByVal input As String) As String
        Dim document As PDDocument = Nothing
        Dim startCzas As New DateTime
        startCzas = DateTime.Now
        Try
            ' Load the doc
            document = PDDocument.load(input)
            ' Strip the text
            Dim stripper As PDFTextStripper = New PDFTextStripper()

            Dim koniecCzas As New DateTime
            koniecCzas = DateTime.Now
            Dim roznica As TimeSpan = koniecCzas - startCzas
            ' Minutes are rounded to one decimal; for example, 90 seconds shows as 1.5.
            MsgBox("Konwersja została ukończona powodzeniem i trwała: " & Math.Round(roznica.TotalMinutes, 1).ToString & " min.")
            ' The Return expression is evaluated before Finally runs, so the text is extracted
            ' while the document is still open.
            Return stripper.getText(document)
        Finally
            ' Close it up
            If Not IsNothing(document) Then
                ' The Nothing test covers a load that threw before document was assigned.
                document.close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Normalises raw text for splitting into words: puts a space after punctuation, turns each
    ''' line feed into a separate "///n" token and flattens other control characters to spaces. The
    ''' order matters, because line feeds must become markers before the later rules turn control
    ''' characters and runs of spaces into single spaces.
    ''' </summary>
    Public Function przygotuj_tekst(ByVal tekst As String)
        ' Each punctuation pair first pulls a spaced-out mark back onto the previous word, then
        ' adds a space after every mark. Example: "koniec . Dalej" becomes "koniec. Dalej" and
        ' then "koniec.  Dalej", with the double space reduced at the end; "a,b" becomes "a, b".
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
        ' The spaces around the marker make it a word of its own after splitting. Example: "a" CR
        ' LF "b" becomes "a" CR " ///n b", and the CR rule plus the space folding then give "a
        ' ///n b".
        tekst = Replace(tekst, Chr(10), " ///n ")
        tekst = Replace(tekst, Chr(9), " ")
        tekst = Replace(tekst, Chr(8), " ")
        tekst = Replace(tekst, Chr(13), " ")
        tekst = Replace(tekst, vbCrLf, " ")
        tekst = Replace(tekst, Chr(12), " ") 'formfeed, i.e., new page 

        tekst = Replace(tekst, vbLf, " ")
        tekst = Replace(tekst, vbCrLf, " ")
        ' NUL becomes two spaces, which the folding below shrinks.
        tekst = Replace(tekst, Chr(0), "  ")
        tekst = Replace(tekst, Chr(11), " ")
        ' Each Replace makes one non-overlapping pass: two spaces become one, runs of three or
        ' four end as two, and a run of five ends as one.
        tekst = Replace(tekst, "  ", " ")
        tekst = Replace(tekst, "   ", " ")
        Return tekst
    End Function

    ''' <summary>
    ''' Paginates the whole word list off-screen by filling the test labels page after page with the
    ''' same wrapping rule as budujstrone, recording in iloscStron the word index that starts each
    ''' page, with iloscStron(0) = 0. It also finds the saved bookmark text in the list and shows
    ''' the page that holds it on the reading form. kreatorStrony must have run first, because with
    ''' no test labels the page loop never advances.
    ''' </summary>
    Public Sub Test(ByRef iloscStron As List(Of Integer), ByRef ListaSlow As List(Of String))
        testowylicznik = 0
        testowyNowyWiersz = ""

        iloscStron.Clear()
        iloscStron.Add(0)

        ' The bookmark is keyed by file name only, so same-named files in different folders share
        ' one bookmark.
        Dim nazwaPliku As String = Path.GetFileName(My.Forms.Forma_podstawowa.sciezkadoczytelnia)
        Dim Ostatnia_strona = False
        Dim indexzakladki As Integer = 0

        Dim max_kod As Integer = 0
        Dim indeks_kod As Integer = 0

        Dim szukany As String = ""
        ' Bookmark files live under data\bookmark in the application folder; without one, szukany
        ' stays empty.
        If File.Exists(My.Application.Info.DirectoryPath & "\data\bookmark\" & nazwaPliku & ".cfg") Then
            szukany = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\data\bookmark\" & nazwaPliku & ".cfg")
        End If

        ' The bookmark content is read as a run of words separated by single spaces.
        Dim przygotowany_kod As String() = szukany.Split(New Char() {" "c})

        ''na sucho, i szukam slowa zakladkowego
        For i = 0 To ListaSlow.Count - 1

            Dim max_kod_lokalny = 0
            If RTrim(LTrim(ListaSlow(i))) = RTrim(LTrim(przygotowany_kod(0))) Then
                ' A first-word hit starts at 1 and j = 0 compares that word again, so a match of k
                ' words scores k + 1; only the comparison between positions matters.
                max_kod_lokalny = 1
                Dim nowa_ilosc_slow As Integer = 0
                For j = 0 To przygotowany_kod.Length - 1

                    If i + j + nowa_ilosc_slow < ListaSlow.Count Then
                        ' A "///n" token after the first position raises the offset, so later
                        ' comparisons look one token further along and a bookmark can match across
                        ' line breaks.
                        If RTrim(LTrim(ListaSlow(i + j))) = "///n" And j <> 0 Then
                            nowa_ilosc_slow += 1
                        Else
                            If RTrim(LTrim(ListaSlow(i + j + nowa_ilosc_slow))) = RTrim(LTrim(przygotowany_kod(j))) Then
                                max_kod_lokalny += 1
                            Else : Exit For
                            End If
                        End If
                    Else : Exit For
                    End If
                Next

                If max_kod_lokalny > max_kod Then
                    max_kod = max_kod_lokalny
                    indeks_kod = i
                End If
            End If
        Next

        ' Each pass fills one page of test labels, and the index reached at the end of the page
        ' becomes the next page's start.
        While Not testowylicznik > ListaSlow.Count - 2
            Dim nowa_ilosc_slow As Integer = 0
            Dim mystring = ""
            ' Every test label is cleared and refilled on each pass, so together they hold one
            ' page at a time.
            For ii As Integer = 0 To listaLabeliTestowa.Count - 1
                listaLabeliTestowa(ii).Text = ""
                Dim flaga As Boolean = True
                ' Filling stops at index Count - 1, and the outer loop ends once testowylicznik
                ' passes Count - 2; an empty or one-word list leaves iloscStron as just {0}.
                If testowylicznik = ListaSlow.Count - 1 Then
                    Continue For
                End If
                While listaLabeliTestowa(ii).Text.Length <= szerokosc
                    If testowylicznik = ListaSlow.Count - 1 Then
                        Exit While
                    End If
                    If ListaSlow(testowylicznik).ToString = "///n" Then
                        If testowyNowyWiersz.Length > 0 Then
                            listaLabeliTestowa(ii).Text += testowyNowyWiersz
                            testowylicznik += 1
                            testowyNowyWiersz = ""
                            Exit While
                        Else : testowylicznik += 1
                            Exit While
                        End If
                    Else
                        If testowyNowyWiersz.Length > 0 Then
                            listaLabeliTestowa(ii).Text += testowyNowyWiersz
                            flaga = False
                            testowylicznik += 1
                            testowyNowyWiersz = ""
                        Else
                            Dim rozmiar = TextRenderer.MeasureText(listaLabeliTestowa(ii).Text + " " + ListaSlow(testowylicznik), FontStandard)
                            If rozmiar.Width > szerokoscPanelu Then
                                ' Same carry rule as budujstrone: an overflowing word is
                                ' remembered without advancing the index, so the recorded page
                                ' start points at that word and budujstrone, started there, places
                                ' it first.
                                testowyNowyWiersz = ListaSlow(testowylicznik)
                                Exit While
                            Else
                                If flaga = True Then
                                    listaLabeliTestowa(ii).Text += ListaSlow(testowylicznik)
                                    flaga = False
                                Else
                                    listaLabeliTestowa(ii).Text += " " + ListaSlow(testowylicznik)
                                End If
                            End If
                            testowylicznik += 1
                        End If
                    End If
                End While
            Next
            ' If the bookmark index lies between this page's start and end, it is on this page.
            ' Page numbers are 1-based because Count is read before this page's end is appended.
            ' Example: starts {0, 180} with a bookmark at 200 on the second pass give Count = 2,
            ' so page 2.
            If indeks_kod >= iloscStron(iloscStron.Count - 1) And indeks_kod < testowylicznik Then
                indexzakladki = iloscStron.Count
            End If
            ' The end is appended after the check, which is what makes Count during the check
            ' equal this page's number.
            iloscStron.Add(testowylicznik)
        End While

        ' Only a page found above updates the form. If no bookmark word matched, indeks_kod stays
        ' 0, which still selects page 1 once any page holds words.
        If indexzakladki > 0 Then
            My.Forms.CzytelniaForm.Label26.Text = "str. " & indexzakladki.ToString
            My.Forms.CzytelniaForm.zakladka = indexzakladki
        End If
    End Sub

    ''' <summary>
    ''' Splits gray row ii into shorter pieces appended to listaszaredoczarnych, with the piece
    ''' count taken from NumericUpDown7 (2 to 6). Values 2 and 3 use szerokosc from the last
    ''' kreatorStrony, while 4 to 6 use fixed piece lengths of 17, 14 and 11 characters. A row too
    ''' short to split is added whole, and an empty row adds vbCrLf so the output still has an entry
    ''' for it.
    ''' </summary>
    Public Sub fiksacje(ByRef NumericUpDown7 As System.Windows.Forms.NumericUpDown, ByRef listaszaredoczarnych As List(Of String), ii As Integer)

        If NumericUpDown7.Value = 2 Then
            ' Two pieces, cut near the middle at a space. Example: szerokosc 60 gives 30; if the
            ' 30th character is a space, the row splits into its first 29 characters and the rest,
            ' which begins with that space.
            If listaLabeli_szare(ii).Text.Length >= szerokosc / 2 Then
                Dim iii As Integer = 0
                Dim tekstasfa As String = listaLabeli_szare(ii).Text.Substring(0, (szerokosc / 2))
                If tekstasfa.Substring(tekstasfa.Length - 1) = " " Then
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, (szerokosc / 2) - 1))
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring((szerokosc / 2) - 1))
                Else
                    ' Otherwise the prefix grows one character at a time until it ends in a space;
                    ' if the end of the row comes first, the row is added as a single piece.
                    While True
                        If ((szerokosc / 2) + iii) >= listaLabeli_szare(ii).Text.Length Then
                            listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, listaLabeli_szare(ii).Text.Length))
                            Exit While
                        Else
                            If tekstasfa.Substring(tekstasfa.Length - 1) = " " Then
                                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, ((szerokosc / 2)) + iii - 1))
                                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(((szerokosc / 2)) + iii - 1))
                                Exit While
                            Else
                                iii += 1
                                tekstasfa = listaLabeli_szare(ii).Text.Substring(0, ((szerokosc / 2)) + iii)
                            End If
                        End If
                    End While
                End If
            Else
                If listaLabeli_szare(ii).Text.Length = 0 Then
                    listaszaredoczarnych.Add(vbCrLf)
                Else
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text)
                End If
            End If

        ElseIf NumericUpDown7.Value = 3 Then
            ' Three pieces at fixed positions regardless of word boundaries; for example,
            ' szerokosc 60 gives zakres 20, with cuts at 20 and 40.
            Dim zakres As Integer = Math.Round(szerokosc / 3)
            If listaLabeli_szare(ii).Text.Length >= 2 * zakres Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, zakres))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(zakres, zakres))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(2 * zakres))
            ElseIf listaLabeli_szare(ii).Text.Length >= szerokosc / 2 And listaLabeli_szare(ii).Text.Length < 2 * zakres Then
                Dim iii As Integer = 0
                Dim tekstasfa As String = listaLabeli_szare(ii).Text.Substring(0, (szerokosc / 2))
                If tekstasfa.Substring(tekstasfa.Length - 1) = " " Then
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, (szerokosc / 2) - 1))
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring((szerokosc / 2) - 1))
                Else
                    While True
                        If ((szerokosc / 2) + iii) >= listaLabeli_szare(ii).Text.Length Then
                            listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, listaLabeli_szare(ii).Text.Length))
                            Exit While
                        Else
                            If tekstasfa.Substring(tekstasfa.Length - 1) = " " Then
                                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, ((szerokosc / 2)) + iii - 1))
                                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(((szerokosc / 2)) + iii - 1))
                                Exit While
                            Else
                                iii += 1
                                tekstasfa = listaLabeli_szare(ii).Text.Substring(0, ((szerokosc / 2)) + iii)
                            End If
                        End If
                    End While
                End If
            Else
                If listaLabeli_szare(ii).Text.Length = 0 Then
                    listaszaredoczarnych.Add(vbCrLf)
                Else
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text)
                End If
            End If

        ElseIf NumericUpDown7.Value = 4 Then
            Dim zakres As Integer = Math.Round(szerokosc / 4)
            ' Four pieces of 17 characters, cut mid-word if need be; rows of 35 to 51 characters
            ' give three pieces and 18 to 34 give two. Example: a 40-character row gives 17, 17
            ' and 6.
            If listaLabeli_szare(ii).Text.Length >= 52 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 17))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(17, 17))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(34, 17))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(51))
            ElseIf listaLabeli_szare(ii).Text.Length >= 35 And listaLabeli_szare(ii).Text.Length < 52 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 17))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(17, 17))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(34))
            ElseIf listaLabeli_szare(ii).Text.Length >= 18 And listaLabeli_szare(ii).Text.Length < 35 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 17))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(17))
            Else
                If listaLabeli_szare(ii).Text.Length = 0 Then
                    listaszaredoczarnych.Add(vbCrLf)
                Else
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text)
                End If
            End If

        ElseIf NumericUpDown7.Value = 5 Then
            ' Five pieces of 14 characters; each lower threshold (43, 29, 15) drops one piece.
            ' Example: 50 characters give 14, 14, 14 and 8.
            If listaLabeli_szare(ii).Text.Length >= 57 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(14, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(28, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(42, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(56))
            ElseIf listaLabeli_szare(ii).Text.Length >= 43 And listaLabeli_szare(ii).Text.Length < 57 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(14, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(28, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(42))
            ElseIf listaLabeli_szare(ii).Text.Length >= 29 And listaLabeli_szare(ii).Text.Length < 43 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(14, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(28))
            ElseIf listaLabeli_szare(ii).Text.Length >= 15 And listaLabeli_szare(ii).Text.Length < 29 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 14))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(14))
            Else
                If listaLabeli_szare(ii).Text.Length = 0 Then
                    listaszaredoczarnych.Add(vbCrLf)
                Else
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text)
                End If
            End If

        ElseIf NumericUpDown7.Value = 6 Then
            ' Six pieces of 11 characters; the thresholds 45, 34, 23 and 12 each drop one piece.
            ' Example: 30 characters give 11, 11 and 8.
            If listaLabeli_szare(ii).Text.Length >= 56 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(11, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(22, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(33, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(44, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(55))

            ElseIf listaLabeli_szare(ii).Text.Length >= 45 And listaLabeli_szare(ii).Text.Length < 56 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(11, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(22, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(33, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(44))
            ElseIf listaLabeli_szare(ii).Text.Length >= 34 And listaLabeli_szare(ii).Text.Length < 45 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(11, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(22, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(33))
            ElseIf listaLabeli_szare(ii).Text.Length >= 23 And listaLabeli_szare(ii).Text.Length < 34 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(11, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(22))
            ElseIf listaLabeli_szare(ii).Text.Length >= 12 And listaLabeli_szare(ii).Text.Length < 23 Then
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(0, 11))
                listaszaredoczarnych.Add(listaLabeli_szare(ii).Text.Substring(11))
            Else
                If listaLabeli_szare(ii).Text.Length = 0 Then
                    listaszaredoczarnych.Add(vbCrLf)
                Else
                    listaszaredoczarnych.Add(listaLabeli_szare(ii).Text)
                End If
            End If
        Else
            ' A piece count outside 2 to 6 adds the row as it is, without replacing an empty row
            ' by vbCrLf.
            listaszaredoczarnych.Add(listaLabeli_szare(ii).Text)
        End If


    End Sub

End Class
