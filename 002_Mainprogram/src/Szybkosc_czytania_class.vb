Imports System.Globalization

''' <summary>
''' Lays out a word list as pages of Label rows inside a Panel, and holds the database routines the
''' forms use. Every database routine picks a provider from WindowsXP: true uses the OleDb object
''' connection, false the SqlClient object connectionSQL. It filters by
''' Forma_podstawowa.id_uzytkownika and closes the connection it opened before returning normally.
''' Test and budujstrone read the rows, szerokosc and szerokoscPanelu that kreatorStrony sets, so
''' kreatorStrony has to run first for a given panel.
''' </summary>
Public Class Szybkosc_czytania_class
    ''' <summary>
    ''' Panel height in pixels, captured by kreatorStrony and used there only to work out
    ''' iloscWierszy.
    ''' </summary>
    Private wysokoscPanelu As Integer = 0
    ''' <summary>
    ''' Rows per page as computed by kreatorStrony. After that call it equals the number of labels
    ''' in listaLabeli and in listaLabeliTestowa, because both loops run iloscWierszy times.
    ''' </summary>
    Public iloscWierszy As Integer = 0
    Public _TableLayoutPanel As New TableLayoutPanel
    ''' <summary>
    ''' Visible row labels in top-to-bottom order. budujstrone writes page text into them by index,
    ''' so entry j is the row drawn at vertical offset j times the row height.
    ''' </summary>
    Public listaLabeli As List(Of Label)
    ''' <summary>
    ''' Row labels with the same count and width as listaLabeli that are never added to any panel.
    ''' Test fills them only to find where each page ends, without touching what the user sees.
    ''' </summary>
    Public listaLabeliTestowa As List(Of Label)
    ''' <summary>
    ''' Font for every row label and for all text measurement. Its Size of 14.25 drives the row
    ''' height (14.25 / 0.62 = 22.98, rounded to 23 pixels) and the row count, so changing it
    ''' reflows every page after the next kreatorStrony call.
    ''' </summary>
    Public FontStandard As New Font("Arial", 14.25, FontStyle.Bold)
    ''' <summary>
    ''' Panel width in pixels from kreatorStrony. A row accepts another word only while the measured
    ''' text, including that word, is no wider than this.
    ''' </summary>
    Private szerokoscPanelu As Integer

    ''' <summary>
    ''' The two lists are created once here. kreatorStrony only clears and refills them, so they
    ''' have to exist before its first call.
    ''' </summary>
    Sub New()
        listaLabeli = New List(Of Label)
        listaLabeliTestowa = New List(Of Label)
    End Sub
    ''' <summary>
    ''' Builds one page of rows for _panel from its current size. The row height is
    ''' FontStandard.Size / 0.62, rounded, and the row count fits that height into the panel and
    ''' keeps one row spare. Each row gets a visible label, a LightGray label at the same spot, and
    ''' an off-screen twin for Test. Call it again after the panel or font changes, because both
    ''' fill methods depend on the measurements taken here.
    ''' </summary>
    Sub kreatorStrony(ByRef _panel As Panel)
        wysokoscPanelu = _panel.Height

        szerokoscPanelu = _panel.Width
        ' Worked example: 14.25 / 0.62 = 22.98 rounds to 23. A 500-pixel panel gives Floor(500 /
        ' 23) = 21, minus 1 leaves 20 rows. A panel under 46 pixels high gives 0 or fewer rows,
        ' and then neither creation loop below adds anything.
        iloscWierszy = Math.Floor(wysokoscPanelu / Math.Round(FontStandard.Size / 0.62)) - 1

        ' Clearing the lists drops only the references to the earlier rows. Their controls stay in
        ' _panel.Controls, so a repeated call places new labels at the same positions as the old
        ' ones.
        listaLabeli.Clear()
        listaLabeliTestowa.Clear()
        ' Floor(926.25 / 14.25) is exactly 65 for the standard font. The measurement a few lines
        ' down overwrites it, and that measured value is the one Test and budujstrone use.
        szerokosc = Math.Floor(926.25 / FontStandard.Size)
        Dim testStringzSerif As String = "a"

        ' TextRenderer.MeasureText returns the pixel size of one "a" drawn in FontStandard, and
        ' its width serves as the per-character width for the cap below.
        Dim rozmiar As Size = TextRenderer.MeasureText(testStringzSerif, FontStandard)

        ' The cap is twice the number of "a" widths that fit across the panel. With a 600-pixel
        ' panel and an "a" measured at 17 pixels, 600 / 17 = 35.29 rounds to 35, giving szerokosc
        ' = 70. Math.Round rounds halves to even here, so 34.5 gives 34 and 35.5 gives 36. The
        ' fill loops apply both this character cap and the pixel test, and a row ends at whichever
        ' is reached first.
        szerokosc = Math.Round((_panel.Width / rozmiar.Width)) * 2

        ' One pass per row. With the standard font, row i sits at y = 4 + 23 * i, so row 0 is at 4
        ' and row 3 at 73; the 4-pixel inset applies to x as well.
        For i As Integer = 0 To iloscWierszy - 1
            Dim _label As New Label
            With _label
                ' AutoSize with a MaximumSize of panel width by one row height lets the label grow
                ' to fit its text, but never past one row. Long text therefore cannot spill onto
                ' the row below.
                .AutoSize = True
                .MaximumSize = New Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                .Font = FontStandard

                ' A transparent background at creation; budujstrone later paints every row it
                ' fills White.
                .BackColor = Color.Transparent
                .Location = New Point(4, 4 + Math.Round((FontStandard.Size / 0.62)) * i)
            End With

            ' _labelCien follows the same size rules and sits at the same position, with LightGray
            ' text. It is added to the panel but kept in no list, so no method of this class sets
            ' its text afterwards.
            Dim _labelCien As New Label
            With _labelCien
                .AutoSize = True
                .MaximumSize = New Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                .Font = FontStandard

                .ForeColor = Color.LightGray
                .Location = New Point(4, 4 + Math.Round((FontStandard.Size / 0.62)) * i)
            End With
            ' Both labels go into _panel.Controls, but only _label is recorded in listaLabeli.
            ' That keeps listaLabeli index j aligned with row j.
            _panel.Controls.Add(_labelCien)
            _panel.Controls.Add(_label)
            listaLabeli.Add(_label)
        Next
        ' The test rows match the visible rows in count. A page measured by Test therefore covers
        ' as many rows as budujstrone fills.
        For i As Integer = 0 To iloscWierszy - 1
            Dim _labelt1 As New Label
            With _labelt1
                ' AutoSize is off and the size is fixed at panel width by one row height. These
                ' labels are never placed on a form; they only hold text while Test builds its
                ' pages.
                .AutoSize = False
                .Size = New Size(szerokoscPanelu, Math.Round(FontStandard.Size / 0.62))
                .Font = FontStandard
            End With

            listaLabeliTestowa.Add(_labelt1)
        Next
    End Sub
    ''' <summary>
    ''' Character cap per row, starting at 65 and set by kreatorStrony. The fill loops stop adding
    ''' words to a row once its text is longer than this many characters.
    ''' </summary>
    Private szerokosc As Integer = 65
    ''' <summary>
    ''' Word index used by Test. It is a field and Test does not reset it, so each call carries on
    ''' from where the previous call stopped. It starts at 0 for a new instance.
    ''' </summary>
    Private testowylicznik As Integer = 0
    ''' <summary>
    ''' Word that did not fit on the previous test row. While it is non-empty, Test puts it first on
    ''' the next row instead of measuring it again. It keeps its value between calls, like
    ''' testowylicznik.
    ''' </summary>
    Dim testowyNowyWiersz As String = ""
    ''' <summary>
    ''' budujstrone's counterpart of testowyNowyWiersz. It is emptied at the start of every
    ''' budujstrone call, so each page begins with no carried word.
    ''' </summary>
    Private NowyWiersz As String = ""
    ''' <summary>
    ''' Splits ListaSlow into pages and stores the word index where each page starts in iloscStron.
    ''' It fills every row of listaLabeliTestowa with the row rules budujstrone also uses: the pixel
    ''' width, the character cap, the "///n" token and the carried word. After each full pass it
    ''' appends testowylicznik. Worked example with a wide panel, two rows and the words one, two,
    ''' ///n, three, four, x (Count 6): row 0 takes one and two, then consumes ///n at index 2. Row
    ''' 1 takes three and four and stops at index 5 = Count - 1. iloscStron becomes {0, 5}, and the
    ''' loop ends because 5 &gt; 4.
    ''' </summary>
    Sub Test(ByRef ListaSlow As List(Of String), ByRef iloscStron As List(Of Integer))
        ' Clearing first means iloscStron holds only this call's page starts. The leading 0 marks
        ' the first page as starting at word 0.
        iloscStron.Clear()
        iloscStron.Add(0)

        ' One page per pass, stopping once testowylicznik is past Count - 2. For an empty or
        ' one-word list the condition already holds on entry (0 > -2 and 0 > -1), so iloscStron
        ' stays {0}.
        Do Until testowylicznik > ListaSlow.Count - 2
            Dim tekst As String = ""

            ' Each test row is emptied first, and pierwszeSlowo is reset so the row's first word
            ' gets no leading space.
            For j As Integer = 0 To listaLabeliTestowa.Count - 1
                listaLabeliTestowa(j).Text = ""
                Dim pierwszeSlowo As Boolean = True
                ' Once the index has reached Count - 1, the remaining rows of this page are left
                ' empty and no more words are taken.
                If testowylicznik = ListaSlow.Count - 1 Then Continue For
                ' A row keeps taking words until one of these happens: its text is longer than
                ' szerokosc characters, a word would push it past szerokoscPanelu pixels, or a
                ' "///n" token ends it.
                Do Until listaLabeliTestowa(j).Text.Length > szerokosc

                    ' The same end-of-list bound is checked inside the row, so a row stops at
                    ' index Count - 1 even when it has room left.
                    If testowylicznik = ListaSlow.Count - 1 Then Exit Do

                    ' "///n" acts as a row-break token. It is consumed, so the index moves past
                    ' it, and the row ends; the next word then starts the following row. If a
                    ' carried word is pending, that word is written to this row first.
                    If ListaSlow(testowylicznik).ToString = "///n" Then
                        If testowyNowyWiersz.Length > 0 Then
                            listaLabeliTestowa(j).Text &= testowyNowyWiersz
                            testowylicznik += 1
                            testowyNowyWiersz = ""
                            Exit Do
                        Else
                            testowylicznik += 1
                            Exit Do
                        End If
                    End If
                    ' A pending carried word is the word at testowylicznik that failed to fit on
                    ' the previous row. It is placed without measuring, followed by a space, and
                    ' only then does the index move past it. Because it is placed unmeasured, a
                    ' word wider than the panel still gets consumed and the loop still advances.
                    If testowyNowyWiersz.Length > 0 Then
                        listaLabeliTestowa(j).Text &= testowyNowyWiersz & " "
                        pierwszeSlowo = False
                        testowylicznik += 1
                        testowyNowyWiersz = ""
                    Else
                        ' The candidate row is measured with the next word appended after a space,
                        ' and the space is included even before a row's first word. Example: if
                        ' "one two" measures 80 pixels on a 75-pixel panel, "two" becomes the
                        ' carried word and the row ends as "one".
                        Dim rozmiar As Size = TextRenderer.MeasureText(listaLabeliTestowa(j).Text & " " & ListaSlow(testowylicznik), FontStandard)
                        If rozmiar.Width > szerokoscPanelu Then
                            ' The index is not advanced here. testowylicznik keeps pointing at the
                            ' word that did not fit and testowyNowyWiersz holds the same text, so
                            ' the next row consumes it through the carried-word branch.
                            testowyNowyWiersz = ListaSlow(testowylicznik)
                            Exit Do
                        Else
                            ' pierwszeSlowo keeps the row from starting with a space. Every later
                            ' word is joined with one space.
                            If pierwszeSlowo = True Then
                                listaLabeliTestowa(j).Text &= ListaSlow(testowylicznik)
                                pierwszeSlowo = False
                            Else
                                listaLabeliTestowa(j).Text &= " " & ListaSlow(testowylicznik)
                            End If
                            testowylicznik += 1
                        End If
                    End If
                Loop
            Next
            ' Records where the next page begins: the index of the first word not placed on the
            ' page just filled. This is the same kind of index budujstrone takes as its start
            ' parameter.
            iloscStron.Add(testowylicznik)
        Loop
    End Sub
    ''' <summary>
    ''' Fills the visible rows in listaLabeli with words from _listaslow, beginning at index start.
    ''' It uses the same width, character-cap and "///n" rules as Test. Rows left over after the
    ''' list ends are blanked. Unlike Test, its end check is at Count rather than Count - 1, so it
    ''' can place the final word of the list. A start value at or past Count leaves every row empty.
    ''' </summary>
    Sub budujstrone(ByVal start As Integer, ByRef _listaslow As List(Of String))
        ' licznik carries across all rows of the page; only the row text and pierwszeSlowo reset
        ' for each row.
        Dim licznik As Integer = start
        ' Clearing NowyWiersz makes this page independent of earlier calls. A word carried off the
        ' previous page is found at start instead and measured afresh.
        NowyWiersz = ""

        For j As Integer = 0 To listaLabeli.Count - 1

            Dim pierwszeSlowo As Boolean = True
            listaLabeli(j).Text = ""
            ' Every row is emptied and painted White before it is filled, so rows past the end of
            ' the words appear blank rather than keeping text from an earlier page.
            listaLabeli(j).BackColor = Color.White
            ' When the words are used up, this and all following rows stay empty and white.
            If licznik = _listaslow.Count Then Continue For

            Do Until listaLabeli(j).Text.Length > szerokosc
                If licznik = _listaslow.Count Then Exit Do

                ' A "///n" token ends the row and is skipped. A pending carried word is written
                ' before the row closes.
                If _listaslow(licznik).ToString = "///n" Then
                    If NowyWiersz.Length > 0 Then
                        listaLabeli(j).Text &= NowyWiersz
                        pierwszeSlowo = False
                        licznik = licznik + 1
                        NowyWiersz = ""

                        Exit Do
                    Else
                        licznik = licznik + 1

                        Exit Do
                    End If
                End If
                ' The carried word is the word at licznik that overflowed the previous row. It is
                ' always the first text of this row, so it is appended with no separator, and then
                ' licznik moves past it.
                If NowyWiersz.Length > 0 Then
                    listaLabeli(j).Text &= NowyWiersz
                    licznik = licznik + 1
                    NowyWiersz = ""
                    pierwszeSlowo = False
                Else

                    ' Pixel test on the row plus a space and the next word. Exceeding
                    ' szerokoscPanelu ends the row and leaves licznik on that word for the next
                    ' row.
                    Dim rozmiar As Size = TextRenderer.MeasureText(listaLabeli(j).Text & " " & _listaslow(licznik), FontStandard)
                    If rozmiar.Width > szerokoscPanelu Then
                        NowyWiersz = _listaslow(licznik)

                        Exit Do
                    Else
                        ' The first word of a row goes in bare; later words are prefixed with one
                        ' space, matching the join Test uses for words it measures.
                        If pierwszeSlowo = True Then
                            listaLabeli(j).Text &= _listaslow.Item(licznik)
                            pierwszeSlowo = False
                        Else
                            listaLabeli(j).Text &= " " & _listaslow.Item(licznik)
                        End If
                        licznik += 1
                    End If
                End If
            Loop
        Next
    End Sub

    ''' <summary>
    ''' Reads the Data, SnM and Poziom_zrozumienia_tekstu columns of every row the current user has
    ''' in the table named targettabeli, and shows the last row's values in the three labels: SnM as
    ''' plain text, the date as dd-MM-yyyy, and the level with a " %" suffix. targettabeli is joined
    ''' into the SQL text as the table name, so it must name a table with these columns and an
    ''' id_uzytkownika column. With no rows, or after a caught failure, the labels keep their
    ''' previous text.
    ''' </summary>
    Sub polaczenie(ByVal targettabeli As String,
                   ByRef _label_daty As Label,
                   ByRef _label_punkty As Label,
                   ByRef Poziom_zrozumienia_Label As Label)
        ' Three parallel lists: entry k of each one comes from row k of the result.
        Dim Zapamietywanie_liczb_punkty As New List(Of Integer)
        Dim zapamietywanie_liczb_Daty As New List(Of Date)
        Dim Zapamietywanie_liczb_poziomy As New List(Of Integer)

        Try

            If WindowsXP Then
                connection.Open()
                ' The user id is appended to the WHERE clause as a bare number, so
                ' Forma_podstawowa.id_uzytkownika has to turn into a numeric literal in the SQL
                ' text.
                Dim querry As String = "select Data, SnM, Poziom_zrozumienia_tekstu  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(querry, connection)

                Dim odr As OleDb.OleDbDataReader = myCommand.ExecuteReader()

                ' Each Read moves to the next row. The columns are taken by position 0, 1 and 2,
                ' so reordering the select list changes which list each value lands in.
                While odr.Read
                    ' odr(0) goes into a List(Of Date) and the other two into Integer lists, so
                    ' Data must convert to Date and both SnM and Poziom_zrozumienia_tekstu to
                    ' Integer. A value that does not convert ends in the Catch.
                    zapamietywanie_liczb_Daty.Add(odr(0))
                    Zapamietywanie_liczb_punkty.Add(odr(1))
                    Zapamietywanie_liczb_poziomy.Add(odr(2))
                End While
                ' This Close runs only after all rows were read without error; on any failure the
                ' Catch closes the connection instead.
                connection.Close()
            Else
                connectionSQL.Open()
                ' The SqlClient branch runs the identical query text; only the connection and
                ' command types differ.
                Dim querry As String = "select Data, SnM, Poziom_zrozumienia_tekstu  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(querry, connectionSQL)

                Dim odr As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While odr.Read
                    zapamietywanie_liczb_Daty.Add(odr(0))
                    Zapamietywanie_liczb_punkty.Add(odr(1))
                    Zapamietywanie_liczb_poziomy.Add(odr(2))
                End While
                connectionSQL.Close()
            End If
        Catch ex As Exception
            ' Any failure closes both connections, whichever one was open, and shows the full
            ' exception text. Close on an already closed connection has no effect, so closing both
            ' needs no check.
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
        ' Only the last element is used, which is the last row the reader returned. The query has
        ' no ORDER BY, so which row that is depends on the order the database returns rows in.
        If Zapamietywanie_liczb_punkty.Count > 0 Then _label_punkty.Text = Zapamietywanie_liczb_punkty(Zapamietywanie_liczb_punkty.Count - 1).ToString
        ' InvariantCulture with the "dd-MM-yyyy" pattern gives day, month and four-digit year
        ' joined by dashes on any machine. For example, day 5 of month 3 starts as "05-03-".
        If zapamietywanie_liczb_Daty.Count > 0 Then _label_daty.Text = zapamietywanie_liczb_Daty(zapamietywanie_liczb_Daty.Count - 1).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
        ' The level is shown as the number followed by " %", so 80 becomes "80 %".
        If Zapamietywanie_liczb_poziomy.Count > 0 Then Poziom_zrozumienia_Label.Text = Zapamietywanie_liczb_poziomy(Zapamietywanie_liczb_poziomy.Count - 1).ToString & " %"
    End Sub
    ''' <summary>
    ''' Runs the same query as polaczenie but returns the last row's SnM and
    ''' Poziom_zrozumienia_tekstu through the two ByRef Integers instead of labels. Despite their
    ''' names, _label_punkty and Poziom_zrozumienia_Label are Integers here. With no rows, or after
    ''' a caught failure, both keep the value the caller passed in.
    ''' </summary>
    Sub polaczenie2(ByVal targettabeli As String, ByRef _label_punkty As Integer, ByRef Poziom_zrozumienia_Label As Integer)
        Dim Zapamietywanie_liczb_punkty As New List(Of Integer)
        Dim zapamietywanie_liczb_Daty As New List(Of Date)
        Dim Zapamietywanie_liczb_poziomy As New List(Of Integer)

        Try
            If WindowsXP Then
                connection.Open()
                Dim querry As String = "select Data, SnM, Poziom_zrozumienia_tekstu  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(querry, connection)

                Dim odr As OleDb.OleDbDataReader = myCommand.ExecuteReader()

                ' The rows are gathered exactly as in polaczenie; only the final assignments
                ' differ.
                While odr.Read
                    zapamietywanie_liczb_Daty.Add(odr(0))
                    Zapamietywanie_liczb_punkty.Add(odr(1))
                    Zapamietywanie_liczb_poziomy.Add(odr(2))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim querry As String = "select Data, SnM, Poziom_zrozumienia_tekstu  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(querry, connectionSQL)

                Dim odr As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While odr.Read
                    zapamietywanie_liczb_Daty.Add(odr(0))
                    Zapamietywanie_liczb_punkty.Add(odr(1))
                    Zapamietywanie_liczb_poziomy.Add(odr(2))
                End While
                connectionSQL.Close()
            End If
        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
        ' Assigning only when a list is non-empty is what preserves the caller's value when the
        ' user has no rows in targettabeli.
        If Zapamietywanie_liczb_punkty.Count > 0 Then _label_punkty = Zapamietywanie_liczb_punkty(Zapamietywanie_liczb_punkty.Count - 1)

        If Zapamietywanie_liczb_poziomy.Count > 0 Then Poziom_zrozumienia_Label = Zapamietywanie_liczb_poziomy(Zapamietywanie_liczb_poziomy.Count - 1)
    End Sub


    ''' <summary>
    ''' Appends the Data value of every row the current user has in targettabeli to _daty, then sets
    ''' _maxDate to the latest date in the list. _daty is not cleared, so entries it already held
    ''' also count toward the maximum. With no rows and an empty list, _maxDate is left unchanged.
    ''' </summary>
    Sub na_loadzie(ByVal targettabeli As String, ByRef _daty As List(Of Date), ByRef _maxDate As Date)
        Try
            If WindowsXP Then

                connection.Open()
                Dim myCommand As New OleDb.OleDbCommand
                Dim myReader As OleDb.OleDbDataReader
                Dim querry As String = "select Data, SnM, Poziom_zrozumienia_tekstu  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                myCommand = New OleDb.OleDbCommand(querry, connection)
                myReader = myCommand.ExecuteReader()

                While myReader.Read()
                    ' Only column 0 is read, although the query selects three. Each value is
                    ' converted to Date as it is added.
                    _daty.Add(myReader(0))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim myCommand As New SqlClient.SqlCommand
                Dim myReader As SqlClient.SqlDataReader

                Dim querry As String = "select Data, SnM, Poziom_zrozumienia_tekstu  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                myCommand = New SqlClient.SqlCommand(querry, connectionSQL)
                myReader = myCommand.ExecuteReader()

                While myReader.Read()
                    ' Same single-column collection in the SqlClient branch, appending to the
                    ' caller's list in reader order.
                    _daty.Add(myReader(0))
                End While
                connectionSQL.Close()
            End If
        Catch ex As Exception
            connection.Close()
            connectionSQL.Close()
            MsgBox(ex.ToString)
        End Try

        ' The Count guard is needed because Max on an empty sequence throws
        ' InvalidOperationException, and that would happen outside the Try.
        If _daty.Count > 0 Then _maxDate = _daty.Max.ToString
    End Sub
    ''' <summary>
    ''' Saves one result row into targettabeli: the user id, Forma_podstawowa.data, SnM and
    ''' Poziom_zrozumienia_tekstu. It writes only when both SnM and the level are above zero, so a
    ''' zero result stores nothing. There is no Try here, so a failed Open or INSERT throws to the
    ''' caller.
    ''' </summary>
    Sub na_exicie(ByRef SnM As Integer, ByVal targettabeli As String, ByVal Poziom_zrozumienia_tekstu As Integer)

        ' Both values must be positive. For example, SnM 250 with level 0 is not stored, and
        ' neither is SnM 0 with level 70.
        If SnM > 0 And Poziom_zrozumienia_tekstu > 0 Then
            If WindowsXP Then
                connection.Open()
                Dim insert As New OleDb.OleDbDataAdapter
                ' In the OleDb branch every value, the date included, is placed in the SQL text as
                ' a quoted literal. The stored date therefore comes from the text form of
                ' Forma_podstawowa.data.
                Dim cmd As New OleDb.OleDbCommand(" INSERT INTO " & targettabeli & " (Id_Uzytkownika, Data, SnM, Poziom_zrozumienia_tekstu)  VALUES ('" & Forma_podstawowa.id_uzytkownika & "','" & Forma_podstawowa.data & "','" & SnM & "','" & Poziom_zrozumienia_tekstu & "')", connection)
                ' The data adapter only carries the command. ExecuteNonQuery on its InsertCommand
                ' is what runs the INSERT, and the same pattern is used for every write in this
                ' class.
                insert.InsertCommand = cmd
                insert.InsertCommand.ExecuteNonQuery()
                connection.Close()
            Else

                connectionSQL.Open()
                Dim insert As New SqlClient.SqlDataAdapter
                ' The SqlClient branch passes the date as the @deptname parameter, so the provider
                ' sends a typed value instead of text. The id, SnM and level are still quoted
                ' literals.
                Dim cmd As New SqlClient.SqlCommand(" INSERT INTO " & targettabeli & " (Id_Uzytkownika, Data, SnM, Poziom_zrozumienia_tekstu)  VALUES ('" & Forma_podstawowa.id_uzytkownika & "', @deptname ,'" & SnM & "','" & Poziom_zrozumienia_tekstu & "')", connectionSQL)
                ' AddWithValue infers the parameter type from the runtime type of
                ' Forma_podstawowa.data.
                cmd.Parameters.AddWithValue("@deptname", Forma_podstawowa.data)

                insert.InsertCommand = cmd
                insert.InsertCommand.ExecuteNonQuery()
                connectionSQL.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the sc1 to sc16 flags of the current user's row in szybkoscCzytania_kontroler, and
    ''' enables one panel on Menu_glowne.cwicz for each of the first seven flags that is true. It
    ''' only ever sets Enabled to True, so a panel enabled earlier stays enabled when its flag is
    ''' false.
    ''' </summary>
    Sub checker2()

        ' Sixteen flags are selected but only positions 0 to 6 are read below. Adding a panel for
        ' another flag needs a new line that reads its position.
        Dim susserquerry As String = "select sc1,sc2,sc3,sc4,sc5,sc6,sc7,sc8,sc9,sc10,sc11,sc12,sc13,sc14,sc15,sc16  from szybkoscCzytania_kontroler WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
        Try
            If WindowsXP Then
                connection.Open()
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' myReader(0) = True compares the column value with True through late binding,
                    ' so a bit or yes/no column that reads as true passes the test. The mapping is
                    ' fixed: sc1 to Panel8, sc2 to Panel9, sc3 to Panel16, sc4 to Panel17, sc5 to
                    ' Panel15, sc6 to Panel28 and sc7 to Panel20.
                    If myReader(0) = True Then Menu_glowne.cwicz.Panel8.Enabled = True

                    If myReader(1) = True Then Menu_glowne.cwicz.Panel9.Enabled = True
                    If myReader(2) = True Then Menu_glowne.cwicz.Panel16.Enabled = True
                    If myReader(3) = True Then Menu_glowne.cwicz.Panel17.Enabled = True
                    If myReader(4) = True Then Menu_glowne.cwicz.Panel15.Enabled = True
                    If myReader(5) = True Then Menu_glowne.cwicz.Panel28.Enabled = True
                    If myReader(6) = True Then Menu_glowne.cwicz.Panel20.Enabled = True

                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry, connectionSQL)
                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' The SqlClient branch applies the same flag-to-panel mapping, so any change
                    ' must be made in both branches.
                    If myReader(0) = True Then Menu_glowne.cwicz.Panel8.Enabled = True

                    If myReader(1) = True Then Menu_glowne.cwicz.Panel9.Enabled = True
                    If myReader(2) = True Then Menu_glowne.cwicz.Panel16.Enabled = True
                    If myReader(3) = True Then Menu_glowne.cwicz.Panel17.Enabled = True
                    If myReader(4) = True Then Menu_glowne.cwicz.Panel15.Enabled = True
                    If myReader(5) = True Then Menu_glowne.cwicz.Panel28.Enabled = True
                    If myReader(6) = True Then Menu_glowne.cwicz.Panel20.Enabled = True
                End While
                connectionSQL.Close()
            End If
        Catch ex As Exception

            ' The Catch leaves every panel it has already enabled as it is; only the flags read
            ' before the failure take effect.
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the d1 to d5 columns of the current user's row in the week table targettabeli into
    ''' five labels as text. It then cuts any text of 10 or more characters to its first 10: a
    ''' 19-character value keeps characters 0 to 9, while an empty or shorter value is kept whole.
    ''' If several rows match, the last one read wins. With no row, the labels keep their old text
    ''' and that text is still truncated.
    ''' </summary>
    Private Sub check_week(ByVal targettabeli As String,
                           ByRef d1 As Label,
                           ByRef d2 As Label,
                           ByRef d3 As Label,
                           ByRef d4 As Label,
                           ByRef d5 As Label)
        ' d1 to d5 here are labels passed ByRef; the same names in the select list are the table's
        ' columns read into them by position.
        Dim susserquerry As String = "select d1,d2,d3,d4,d5  from " & targettabeli & " WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
        Try

            If WindowsXP Then
                connection.Open()
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' ToString turns a database NULL into an empty string, so an unfilled column
                    ' clears its label instead of failing.
                    d1.Text = myReader(0).ToString()
                    d2.Text = myReader(1).ToString()
                    d3.Text = myReader(2).ToString()
                    d4.Text = myReader(3).ToString()
                    d5.Text = myReader(4).ToString()
                End While
                ' Length > 9 means at least 10 characters; for exactly 10 the Substring returns
                ' the same text.
                If d1.Text.Length > 9 Then d1.Text = d1.Text.Substring(0, 10)
                If d2.Text.Length > 9 Then d2.Text = d2.Text.Substring(0, 10)
                If d3.Text.Length > 9 Then d3.Text = d3.Text.Substring(0, 10)
                If d4.Text.Length > 9 Then d4.Text = d4.Text.Substring(0, 10)
                If d5.Text.Length > 9 Then d5.Text = d5.Text.Substring(0, 10)
                connection.Close()
            Else
                connectionSQL.Open()
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry, connectionSQL)
                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    d1.Text = myReader(0).ToString()
                    d2.Text = myReader(1).ToString()
                    d3.Text = myReader(2).ToString()
                    d4.Text = myReader(3).ToString()
                    d5.Text = myReader(4).ToString()
                End While

                ' The SqlClient branch truncates in the same way, after its reader loop and before
                ' its connection is closed.
                If d1.Text.Length > 9 Then d1.Text = d1.Text.Substring(0, 10)
                If d2.Text.Length > 9 Then d2.Text = d2.Text.Substring(0, 10)
                If d3.Text.Length > 9 Then d3.Text = d3.Text.Substring(0, 10)
                If d4.Text.Length > 9 Then d4.Text = d4.Text.Substring(0, 10)
                If d5.Text.Length > 9 Then d5.Text = d5.Text.Substring(0, 10)
                connectionSQL.Close()
            End If
        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the sc1 to sc16 flags of the current user's row in tygodnie_kontroler. For each of the
    ''' first six flags that is true, it enables a fixed group of five panels and hides five picture
    ''' boxes on Menu_glowne.cwicz. It then fills the Tydzien1 and Tydzien2 date labels through
    ''' check_week, but only when Panel3 or Panel10 is enabled, whatever enabled them. Nothing here
    ''' disables a panel or shows a picture box again.
    ''' </summary>
    Sub checker()

        ' Only positions 0 to 5 of the sixteen selected flags are read.
        Dim susserquerry As String = "select sc1,sc2,sc3,sc4,sc5,sc6,sc7,sc8,sc9,sc10,sc11,sc12,sc13,sc14,sc15,sc16  from tygodnie_kontroler WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
        Try

            If WindowsXP Then
                connection.Open()
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' Flag 0 unlocks Panel3 to Panel7 and hides PictureBox7, 9, 10, 12 and 14.
                    If myReader(0) = True Then
                        Menu_glowne.cwicz.Panel3.Enabled = True
                        Menu_glowne.cwicz.Panel4.Enabled = True
                        Menu_glowne.cwicz.Panel5.Enabled = True
                        Menu_glowne.cwicz.Panel6.Enabled = True
                        Menu_glowne.cwicz.Panel7.Enabled = True
                        Menu_glowne.cwicz.PictureBox7.Visible = False
                        Menu_glowne.cwicz.PictureBox9.Visible = False
                        Menu_glowne.cwicz.PictureBox10.Visible = False
                        Menu_glowne.cwicz.PictureBox12.Visible = False
                        Menu_glowne.cwicz.PictureBox14.Visible = False

                    End If
                    ' Flag 1 unlocks Panel10 to Panel14 and hides PictureBox3, 5, 17, 19 and 21.
                    If myReader(1) = True Then
                        Menu_glowne.cwicz.Panel10.Enabled = True
                        Menu_glowne.cwicz.Panel11.Enabled = True
                        Menu_glowne.cwicz.Panel12.Enabled = True
                        Menu_glowne.cwicz.Panel13.Enabled = True
                        Menu_glowne.cwicz.Panel14.Enabled = True
                        Menu_glowne.cwicz.PictureBox3.Visible = False
                        Menu_glowne.cwicz.PictureBox5.Visible = False

                        Menu_glowne.cwicz.PictureBox17.Visible = False
                        Menu_glowne.cwicz.PictureBox19.Visible = False
                        Menu_glowne.cwicz.PictureBox21.Visible = False
                    End If
                    ' Flag 2 unlocks Panel29 to Panel33 and hides PictureBox37, 39, 41, 43 and 45.
                    If myReader(2) = True Then
                        Menu_glowne.cwicz.Panel29.Enabled = True
                        Menu_glowne.cwicz.Panel30.Enabled = True
                        Menu_glowne.cwicz.Panel31.Enabled = True
                        Menu_glowne.cwicz.Panel32.Enabled = True
                        Menu_glowne.cwicz.Panel33.Enabled = True
                        Menu_glowne.cwicz.PictureBox37.Visible = False
                        Menu_glowne.cwicz.PictureBox39.Visible = False
                        Menu_glowne.cwicz.PictureBox41.Visible = False

                        Menu_glowne.cwicz.PictureBox43.Visible = False
                        Menu_glowne.cwicz.PictureBox45.Visible = False

                    End If
                    ' Flag 3 unlocks Panel34 and Panel37 to Panel40, and hides PictureBox47, 53,
                    ' 55, 57 and 59.
                    If myReader(3) = True Then
                        Menu_glowne.cwicz.Panel34.Enabled = True
                        Menu_glowne.cwicz.Panel37.Enabled = True
                        Menu_glowne.cwicz.Panel38.Enabled = True
                        Menu_glowne.cwicz.Panel39.Enabled = True
                        Menu_glowne.cwicz.Panel40.Enabled = True
                        Menu_glowne.cwicz.PictureBox47.Visible = False
                        Menu_glowne.cwicz.PictureBox53.Visible = False
                        Menu_glowne.cwicz.PictureBox55.Visible = False
                        Menu_glowne.cwicz.PictureBox57.Visible = False
                        Menu_glowne.cwicz.PictureBox59.Visible = False

                    End If
                    ' Flag 4 unlocks Panel35 and Panel41 to Panel44, and hides PictureBox49 and 61
                    ' to 67 in steps of two.
                    If myReader(4) = True Then
                        Menu_glowne.cwicz.Panel35.Enabled = True
                        Menu_glowne.cwicz.Panel41.Enabled = True
                        Menu_glowne.cwicz.Panel42.Enabled = True
                        Menu_glowne.cwicz.Panel43.Enabled = True
                        Menu_glowne.cwicz.Panel44.Enabled = True

                        Menu_glowne.cwicz.PictureBox49.Visible = False
                        Menu_glowne.cwicz.PictureBox61.Visible = False
                        Menu_glowne.cwicz.PictureBox63.Visible = False
                        Menu_glowne.cwicz.PictureBox65.Visible = False
                        Menu_glowne.cwicz.PictureBox67.Visible = False

                    End If
                    ' Flag 5 unlocks Panel36 and Panel45 to Panel48, and hides PictureBox51 and 69
                    ' to 75 in steps of two.
                    If myReader(5) = True Then
                        Menu_glowne.cwicz.Panel36.Enabled = True
                        Menu_glowne.cwicz.Panel45.Enabled = True
                        Menu_glowne.cwicz.Panel46.Enabled = True
                        Menu_glowne.cwicz.Panel47.Enabled = True
                        Menu_glowne.cwicz.Panel48.Enabled = True
                        Menu_glowne.cwicz.PictureBox51.Visible = False
                        Menu_glowne.cwicz.PictureBox69.Visible = False
                        Menu_glowne.cwicz.PictureBox71.Visible = False
                        Menu_glowne.cwicz.PictureBox73.Visible = False
                        Menu_glowne.cwicz.PictureBox75.Visible = False

                    End If
                End While
                ' The connection must be closed before check_week runs, because check_week opens
                ' the same connection object, and Open on an already open connection throws
                ' InvalidOperationException.
                connection.Close()
                ' Panel3 gates loading the Tydzien1 dates into Label257 to Label261. It is tested
                ' after the loop, so an earlier enable counts as well as the sc1 flag.
                If Menu_glowne.cwicz.Panel3.Enabled = True Then
                    Dim querry As String = "Tydzien1"

                    check_week(querry, Menu_glowne.cwicz.Label257, Menu_glowne.cwicz.Label258, Menu_glowne.cwicz.Label259, Menu_glowne.cwicz.Label260, Menu_glowne.cwicz.Label261)
                End If
                ' Panel10 gates loading the Tydzien2 dates into Label45 to Label49. The other four
                ' flag groups load no dates here.
                If Menu_glowne.cwicz.Panel10.Enabled = True Then
                    Dim querry As String = "Tydzien2"

                    check_week(querry, Menu_glowne.cwicz.Label45, Menu_glowne.cwicz.Label46, Menu_glowne.cwicz.Label47, Menu_glowne.cwicz.Label48, Menu_glowne.cwicz.Label49)

                End If

            Else
                connectionSQL.Open()
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry, connectionSQL)
                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' The SqlClient branch repeats the same six groups, so a change to any group
                    ' must be made in both branches.
                    If myReader(0) = True Then
                        Menu_glowne.cwicz.Panel3.Enabled = True
                        Menu_glowne.cwicz.Panel4.Enabled = True

                        Menu_glowne.cwicz.Panel5.Enabled = True
                        Menu_glowne.cwicz.Panel6.Enabled = True
                        Menu_glowne.cwicz.Panel7.Enabled = True
                        Menu_glowne.cwicz.PictureBox7.Visible = False
                        Menu_glowne.cwicz.PictureBox9.Visible = False
                        Menu_glowne.cwicz.PictureBox10.Visible = False
                        Menu_glowne.cwicz.PictureBox12.Visible = False
                        Menu_glowne.cwicz.PictureBox14.Visible = False

                    End If
                    If myReader(1) = True Then
                        Menu_glowne.cwicz.Panel10.Enabled = True
                        Menu_glowne.cwicz.Panel11.Enabled = True
                        Menu_glowne.cwicz.Panel12.Enabled = True
                        Menu_glowne.cwicz.Panel13.Enabled = True

                        Menu_glowne.cwicz.Panel14.Enabled = True
                        Menu_glowne.cwicz.PictureBox3.Visible = False
                        Menu_glowne.cwicz.PictureBox5.Visible = False

                        Menu_glowne.cwicz.PictureBox17.Visible = False
                        Menu_glowne.cwicz.PictureBox19.Visible = False
                        Menu_glowne.cwicz.PictureBox21.Visible = False
                    End If
                    If myReader(2) = True Then
                        Menu_glowne.cwicz.Panel29.Enabled = True
                        Menu_glowne.cwicz.Panel30.Enabled = True
                        Menu_glowne.cwicz.Panel31.Enabled = True
                        Menu_glowne.cwicz.Panel32.Enabled = True
                        Menu_glowne.cwicz.Panel33.Enabled = True
                        Menu_glowne.cwicz.PictureBox37.Visible = False
                        Menu_glowne.cwicz.PictureBox39.Visible = False
                        Menu_glowne.cwicz.PictureBox41.Visible = False

                        Menu_glowne.cwicz.PictureBox43.Visible = False
                        Menu_glowne.cwicz.PictureBox45.Visible = False

                    End If
                    If myReader(3) = True Then
                        Menu_glowne.cwicz.Panel34.Enabled = True
                        Menu_glowne.cwicz.Panel37.Enabled = True
                        Menu_glowne.cwicz.Panel38.Enabled = True
                        Menu_glowne.cwicz.Panel39.Enabled = True
                        Menu_glowne.cwicz.Panel40.Enabled = True
                        Menu_glowne.cwicz.PictureBox47.Visible = False
                        Menu_glowne.cwicz.PictureBox53.Visible = False
                        Menu_glowne.cwicz.PictureBox55.Visible = False
                        Menu_glowne.cwicz.PictureBox57.Visible = False
                        Menu_glowne.cwicz.PictureBox59.Visible = False

                    End If
                    If myReader(4) = True Then
                        Menu_glowne.cwicz.Panel35.Enabled = True
                        Menu_glowne.cwicz.Panel41.Enabled = True
                        Menu_glowne.cwicz.Panel42.Enabled = True
                        Menu_glowne.cwicz.Panel43.Enabled = True
                        Menu_glowne.cwicz.Panel44.Enabled = True

                        Menu_glowne.cwicz.PictureBox49.Visible = False
                        Menu_glowne.cwicz.PictureBox61.Visible = False
                        Menu_glowne.cwicz.PictureBox63.Visible = False
                        Menu_glowne.cwicz.PictureBox65.Visible = False
                        Menu_glowne.cwicz.PictureBox67.Visible = False

                    End If
                    If myReader(5) = True Then
                        Menu_glowne.cwicz.Panel36.Enabled = True
                        Menu_glowne.cwicz.Panel45.Enabled = True
                        Menu_glowne.cwicz.Panel46.Enabled = True
                        Menu_glowne.cwicz.Panel47.Enabled = True
                        Menu_glowne.cwicz.Panel48.Enabled = True
                        Menu_glowne.cwicz.PictureBox51.Visible = False
                        Menu_glowne.cwicz.PictureBox69.Visible = False
                        Menu_glowne.cwicz.PictureBox71.Visible = False
                        Menu_glowne.cwicz.PictureBox73.Visible = False
                        Menu_glowne.cwicz.PictureBox75.Visible = False

                    End If
                End While
                ' Closed before check_week for the same reason as in the OleDb branch: check_week
                ' reopens connectionSQL.
                connectionSQL.Close()

                If Menu_glowne.cwicz.Panel3.Enabled = True Then
                    Dim querry As String = "Tydzien1"

                    check_week(querry, Menu_glowne.cwicz.Label257, Menu_glowne.cwicz.Label258, Menu_glowne.cwicz.Label259, Menu_glowne.cwicz.Label260, Menu_glowne.cwicz.Label261)
                End If
                If Menu_glowne.cwicz.Panel10.Enabled = True Then
                    Dim querry As String = "Tydzien2"

                    check_week(querry, Menu_glowne.cwicz.Label45, Menu_glowne.cwicz.Label46, Menu_glowne.cwicz.Label47, Menu_glowne.cwicz.Label48, Menu_glowne.cwicz.Label49)

                End If

            End If
        Catch ex As Exception
            ' check_week catches its own failures and returns normally, so this Catch sees only
            ' failures of the flag query or the control updates.
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the current user has a row in targettabeli. It reads the Id of any matching row
    ''' and, if none came back, inserts a row holding only Id_Uzytkownika. The UPDATE methods below
    ''' change nothing when no row matches, so this has to run before them for a new user. There is
    ''' no Try, so failures throw to the caller.
    ''' </summary>
    Sub Create_tydzien(ByVal targettabeli As String)

        Dim proveritem As String = ""

        If WindowsXP Then

            connection.Open()
            Dim myCommand As New OleDb.OleDbCommand
            Dim myReader As OleDb.OleDbDataReader
            Dim querry As String = "select  Id  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )"
            myCommand = New OleDb.OleDbCommand(querry, connection)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                ' proveritem ends up as the last Id read, converted to String. It stays empty only
                ' when no row matched, and that is what the check below tests.
                proveritem = myReader(0)
            End While
            If proveritem.Length <= 0 Then

                Dim insert As New OleDb.OleDbDataAdapter
                ' Only Id_Uzytkownika is set, so every other column of the new row gets whatever
                ' default the table defines.
                Dim cmd As New OleDb.OleDbCommand(" INSERT INTO " & targettabeli & " (Id_Uzytkownika)  VALUES ('" & Forma_podstawowa.id_uzytkownika & "')", connection)
                insert.InsertCommand = cmd
                insert.InsertCommand.ExecuteNonQuery()

            End If
            connection.Close()
        Else
            connectionSQL.Open()
            Dim myCommand As New SqlClient.SqlCommand
            Dim myReader As SqlClient.SqlDataReader
            Dim querry As String = "select  Id  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )"
            myCommand = New SqlClient.SqlCommand(querry, connectionSQL)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                proveritem = myReader(0)
            End While
            ' SqlClient allows only one open data reader per connection by default. The reader is
            ' therefore closed, and the connection closed and reopened, before the INSERT.
            myReader.Close()
            connectionSQL.Close()
            If proveritem.Length <= 0 Then
                connectionSQL.Open()
                Dim insert As New SqlClient.SqlDataAdapter
                Dim cmd As New SqlClient.SqlCommand(" INSERT INTO " & targettabeli & " (Id_Uzytkownika)  VALUES ('" & Forma_podstawowa.id_uzytkownika & "')", connectionSQL)
                insert.InsertCommand = cmd
                insert.InsertCommand.ExecuteNonQuery()
                connectionSQL.Close()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the column named by sc to true in the current user's row of targettabeli; sc is joined
    ''' into the SQL text as a column name. The literal differs by provider: the OleDb text uses
    ''' true, while the SQL Server text uses 1, because a bit column takes 1 and T-SQL has no true
    ''' keyword.
    ''' </summary>
    Sub update_true(ByVal targettabeli As String, ByVal sc As String)

        If WindowsXP Then
            connection.Open()
            Dim insert As New OleDb.OleDbDataAdapter
            Dim cmd As New OleDb.OleDbCommand("UPDATE " & targettabeli & " SET " & sc & " = true WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connection)
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()
            connection.Close()
        Else
            connectionSQL.Open()
            Dim insert As New SqlClient.SqlDataAdapter
            Dim cmd As New SqlClient.SqlCommand("UPDATE " & targettabeli & " SET " & sc & " = 1 WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connectionSQL)
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()
            connectionSQL.Close()
        End If
    End Sub
    ''' <summary>
    ''' Sets column sc in targettabeli to true only when d1 to d5 of the user's row in targettabeli2
    ''' are all at least 10 characters long as text, the same 10-character length check_week cuts
    ''' to. For example, four filled values and one empty one count 4, so nothing changes. The count
    ''' adds up over every matching row, so it reaches exactly 5 only when the filled values total
    ''' five.
    ''' </summary>
    Sub update_true_dlaszybkosciczytania(ByVal targettabeli As String, ByVal sc As String, targettabeli2 As String)
        Dim proveritem As Integer = 0

        If WindowsXP Then
            connection.Open()

            Dim querry As String = "select d1,d2,d3,d4,d5  from " & targettabeli2 & " WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
            Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(querry, connection)
            Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
            While myReader.Read()
                ' ToString turns NULL into an empty string, so a NULL column adds nothing to the
                ' count instead of throwing.
                If myReader(0).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(1).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(2).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(3).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(4).ToString.Length > 9 Then proveritem = proveritem + 1
            End While
            ' The UPDATE runs on the same open connection, inside the single Open and Close pair
            ' of this branch.
            If proveritem = 5 Then
                Dim insert As New OleDb.OleDbDataAdapter
                Dim cmd As New OleDb.OleDbCommand("UPDATE " & targettabeli & " SET " & sc & " = true WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connection)
                insert.InsertCommand = cmd
                insert.InsertCommand.ExecuteNonQuery()
            End If
            connection.Close()
        Else
            connectionSQL.Open()

            Dim querry As String = "select d1,d2,d3,d4,d5  from " & targettabeli2 & " WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
            Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(querry, connectionSQL)
            Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
            While myReader.Read()
                If myReader(0).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(1).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(2).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(3).ToString.Length > 9 Then proveritem = proveritem + 1
                If myReader(4).ToString.Length > 9 Then proveritem = proveritem + 1
            End While
            ' The reader is closed before the UPDATE because the SqlClient connection cannot run a
            ' second command while a reader is open on it.
            myReader.Close()
            If proveritem = 5 Then
                Dim insert As New SqlClient.SqlDataAdapter
                Dim cmd As New SqlClient.SqlCommand("UPDATE " & targettabeli & " SET " & sc & " = 1 WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connectionSQL)
                insert.InsertCommand = cmd
                insert.InsertCommand.ExecuteNonQuery()
            End If
            connectionSQL.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes today's date into column sc of the current user's row in targettabeli. The OleDb
    ''' branch puts Today.Date into the SQL text as a quoted string, so its format follows the
    ''' current culture's date formatting. The SqlClient branch sends it as a parameter of type
    ''' SqlDbType.Date, which keeps only the date part.
    ''' </summary>
    Sub update_Tydzien(ByVal targettabeli As String, ByVal sc As String)

        If WindowsXP Then
            connection.Open()
            Dim insert As New OleDb.OleDbDataAdapter
            Dim cmd As New OleDb.OleDbCommand("UPDATE " & targettabeli & " SET " & sc & " = '" & Today.Date & "' WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connection)

            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()

            connection.Close()
        Else
            connectionSQL.Open()
            Dim insert As New SqlClient.SqlDataAdapter
            Dim cmd As New SqlClient.SqlCommand("UPDATE " & targettabeli & " SET " & sc & " =  @deptname WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connectionSQL)
            ' Declaring the parameter type explicitly, rather than inferring it from the value,
            ' fixes it as a date-only SQL type before the value is set.
            cmd.Parameters.Add("@deptname", SqlDbType.Date)
            cmd.Parameters("@deptname").Value = Today.Date
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()
            connectionSQL.Close()
        End If
    End Sub
    ''' <summary>
    ''' Runs a query text supplied by the caller and appends each row's first three columns to the
    ''' three lists: column 0 as Date, columns 1 and 2 as Integer. The query must select at least
    ''' three columns in that order. The lists are not cleared, so results are added to what they
    ''' already hold, and rows read before a failure stay in them.
    ''' </summary>
    Public Sub Podlaczenie_info(querry As String, ByRef zapamietywanie_liczb_Daty As List(Of Date), ByRef Zapamietywanie_liczb_punkty As List(Of Integer), ByRef Zapamietywanie_liczb_poziomy As List(Of Integer))

        Try
            If WindowsXP Then
                connection.Open()
                Dim myCommand As New OleDb.OleDbCommand
                myCommand = New OleDb.OleDbCommand(querry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    zapamietywanie_liczb_Daty.Add(myReader(0))
                    Zapamietywanie_liczb_punkty.Add(myReader(1))
                    Zapamietywanie_liczb_poziomy.Add(myReader(2))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim myCommand As New SqlClient.SqlCommand
                myCommand = New SqlClient.SqlCommand(querry, connectionSQL)
                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    zapamietywanie_liczb_Daty.Add(myReader(0))
                    Zapamietywanie_liczb_punkty.Add(myReader(1))
                    Zapamietywanie_liczb_poziomy.Add(myReader(2))
                End While
                connectionSQL.Close()
            End If
        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes sc2 into the column named sc of the current user's row in targettabeli. If(sc2, "")
    ''' stores an empty string when sc2 is Nothing. The value travels as a parameter, while the
    ''' table and column names are joined into the SQL text.
    ''' </summary>
    Public Sub updatee_zapamietywanieLiczb(ByVal targettabeli As String, ByVal sc As String, ByVal sc2 As String)

        If WindowsXP Then
            connection.Open()
            Dim insert As New OleDb.OleDbDataAdapter
            ' OleDb binds parameters to ? placeholders by position and ignores their names, so the
            ' name @wartosc matters only in the SqlClient branch, whose text refers to it.
            Dim cmd As New OleDb.OleDbCommand("UPDATE " & targettabeli & " SET " & sc & " = ? WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connection)
            cmd.Parameters.AddWithValue("@wartosc", If(sc2, ""))
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()

            connection.Close()
        Else
            connectionSQL.Open()
            Dim insert As New SqlClient.SqlDataAdapter
            ' In the SqlClient text the parameter is referenced by name, so the string passed to
            ' AddWithValue must match @wartosc exactly.
            Dim cmd As New SqlClient.SqlCommand("UPDATE " & targettabeli & " SET " & sc & " = @wartosc WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connectionSQL)
            cmd.Parameters.AddWithValue("@wartosc", If(sc2, ""))
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()
            connectionSQL.Close()
        End If
    End Sub
    ''' <summary>
    ''' Loads the user's 20 entries from superpamiec into cyfry_slowa, upper-cased. The order is
    ''' cyfra_0 to cyfra_9, then cyfra_00, cyfra_11 and so on up to cyfra_99, so index 10 holds
    ''' cyfra_00 and index 13 holds cyfra_33. If the user has no row yet, one is created with 20
    ''' empty strings and 20 empty entries are added. A caller starting with an empty list therefore
    ''' gets 20 entries per matching row.
    ''' </summary>
    Sub aktualizacjaglosek(ByRef cyfry_slowa As List(Of String))
        Try

            If WindowsXP Then
                connection.Open()
                Dim susserquerry As String = "select cyfra_0,cyfra_1,cyfra_2,cyfra_3,cyfra_4,cyfra_5,cyfra_6,cyfra_7,cyfra_8,cyfra_9,cyfra_00,cyfra_11,cyfra_22,cyfra_33,cyfra_44,cyfra_55,cyfra_66,cyfra_77,cyfra_88,cyfra_99   from superpamiec WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' The OleDb branch calls ToUpper on each value through late binding, with no
                    ' empty or NULL handling, so every column has to hold text here. The SqlClient
                    ' branch below also trims trailing spaces.
                    cyfry_slowa.Add(myReader(0).ToUpper)
                    cyfry_slowa.Add(myReader(1).ToUpper)
                    cyfry_slowa.Add(myReader(2).ToUpper)
                    cyfry_slowa.Add(myReader(3).ToUpper)
                    cyfry_slowa.Add(myReader(4).ToUpper)
                    cyfry_slowa.Add(myReader(5).ToUpper)
                    cyfry_slowa.Add(myReader(6).ToUpper)
                    cyfry_slowa.Add(myReader(7).ToUpper)
                    cyfry_slowa.Add(myReader(8).ToUpper)
                    cyfry_slowa.Add(myReader(9).ToUpper)
                    cyfry_slowa.Add(myReader(10).ToUpper)
                    cyfry_slowa.Add(myReader(11).ToUpper)
                    cyfry_slowa.Add(myReader(12).ToUpper)
                    cyfry_slowa.Add(myReader(13).ToUpper)
                    cyfry_slowa.Add(myReader(14).ToUpper)
                    cyfry_slowa.Add(myReader(15).ToUpper)
                    cyfry_slowa.Add(myReader(16).ToUpper)
                    cyfry_slowa.Add(myReader(17).ToUpper)
                    cyfry_slowa.Add(myReader(18).ToUpper)
                    cyfry_slowa.Add(myReader(19).ToUpper)

                End While
                ' Count = 0 is how a missing row is detected, and that works only if cyfry_slowa
                ' is empty on entry. If it already holds entries, no row is created even when the
                ' user has none.
                If cyfry_slowa.Count = 0 Then
                    Dim insert As New OleDb.OleDbDataAdapter
                    ' The new row has every cyfra column set to an empty string, matching the 20
                    ' empty entries added next, so the list and the table agree.
                    Dim cmd As New OleDb.OleDbCommand("INSERT INTO superpamiec ( Id_Uzytkownika,cyfra_0,cyfra_1,cyfra_2,cyfra_3,cyfra_4,cyfra_5,cyfra_6,cyfra_7,cyfra_8,cyfra_9,cyfra_00,cyfra_11,cyfra_22,cyfra_33,cyfra_44,cyfra_55,cyfra_66,cyfra_77,cyfra_88,cyfra_99)  VALUES ( '" & Forma_podstawowa.id_uzytkownika & "','','','','','','','','','','','','','','','','','','','','')", connection)
                    insert.InsertCommand = cmd
                    insert.InsertCommand.ExecuteNonQuery()
                    ' 0 To 19 gives 20 entries, one for each selected column, keeping indexes
                    ' aligned with the column order.
                    For i As Integer = 0 To 19 Step 1
                        cyfry_slowa.Add("")
                    Next
                End If
                connection.Close()

            Else
                connectionSQL.Open()
                ' Same column list as the OleDb branch, so the index-to-column mapping is the same
                ' for both providers.
                Dim susserquerry As String = "select cyfra_0,cyfra_1,cyfra_2,cyfra_3,cyfra_4,cyfra_5,cyfra_6,cyfra_7,cyfra_8,cyfra_9,cyfra_00,cyfra_11,cyfra_22,cyfra_33,cyfra_44,cyfra_55,cyfra_66,cyfra_77,cyfra_88,cyfra_99  from superpamiec WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry, connectionSQL)


                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                Dim schemaTable As DataTable = myReader.GetSchemaTable

                While myReader.Read()
                    ' Whitespace-only values become an empty string. Other values are upper-cased
                    ' and lose trailing spaces through RTrim, so "abc  " becomes "ABC".
                    If String.IsNullOrWhiteSpace(myReader(0)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(0).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(1)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(1).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(2)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(2).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(3)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(3).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(4)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(4).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(5)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(5).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(6)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(6).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(7)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(7).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(8)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(8).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(9)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(9).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(10)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(10).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(11)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(11).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(12)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(12).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(13)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(13).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(14)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(14).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(15)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(15).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(16)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(16).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(17)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(17).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(18)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(18).ToString.ToUpper))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(19)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(19).ToString.ToUpper))
                    End If


                End While
                ' The reader must be closed here so the INSERT below can run on the same SqlClient
                ' connection.
                myReader.Close()
                If cyfry_slowa.Count = 0 Then
                    Dim insert As New SqlClient.SqlDataAdapter
                    Dim cmd As New SqlClient.SqlCommand("INSERT INTO superpamiec ( Id_Uzytkownika,cyfra_0,cyfra_1,cyfra_2,cyfra_3,cyfra_4,cyfra_5,cyfra_6,cyfra_7,cyfra_8,cyfra_9,cyfra_00,cyfra_11,cyfra_22,cyfra_33,cyfra_44,cyfra_55,cyfra_66,cyfra_77,cyfra_88,cyfra_99)  VALUES ( '" & Forma_podstawowa.id_uzytkownika & "','','','','','','','','','','','','','','','','','','','','')", connectionSQL)
                    insert.InsertCommand = cmd
                    insert.InsertCommand.ExecuteNonQuery()
                    For i As Integer = 0 To 19 Step 1
                        cyfry_slowa.Add("")
                    Next
                End If
                connectionSQL.Close()
            End If

        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the user's 100 entries, cyfra_0 to cyfra_99, from Cyfry_slowa into cyfry_slowa, so
    ''' list index k holds column cyfra_k; index 42, for example, holds cyfra_42. Unlike
    ''' aktualizacjaglosek, it keeps the original case and does not create a missing row, so with no
    ''' row nothing is added. The list is not cleared first.
    ''' </summary>
    Sub aktualizacjaSlow(ByRef cyfry_slowa As List(Of String))
        Try


            If WindowsXP Then
                connection.Open()
                Dim susserquerry As String = "select cyfra_0,cyfra_1,cyfra_2,cyfra_3,cyfra_4,cyfra_5,cyfra_6,cyfra_7,cyfra_8,cyfra_9,cyfra_10,cyfra_11,cyfra_12,cyfra_13,cyfra_14,cyfra_15,cyfra_16,cyfra_17,cyfra_18,cyfra_19,cyfra_20,cyfra_21,cyfra_22,cyfra_23,cyfra_24,cyfra_25,cyfra_26,cyfra_27,cyfra_28,cyfra_29,cyfra_30,cyfra_31,cyfra_32,cyfra_33,cyfra_34,cyfra_35,cyfra_36,cyfra_37,cyfra_38,cyfra_39,cyfra_40,cyfra_41,cyfra_42,cyfra_43,cyfra_44,cyfra_45,cyfra_46,cyfra_47,cyfra_48,cyfra_49,cyfra_50,cyfra_51,cyfra_52,cyfra_53,cyfra_54,cyfra_55,cyfra_56,cyfra_57,cyfra_58,cyfra_59,cyfra_60,cyfra_61,cyfra_62,cyfra_63,cyfra_64,cyfra_65,cyfra_66,cyfra_67,cyfra_68,cyfra_69,cyfra_70,cyfra_71,cyfra_72,cyfra_73,cyfra_74,cyfra_75,cyfra_76,cyfra_77,cyfra_78,cyfra_79,cyfra_80,cyfra_81,cyfra_82,cyfra_83,cyfra_84,cyfra_85,cyfra_86,cyfra_87,cyfra_88,cyfra_89,cyfra_90,cyfra_91,cyfra_92,cyfra_93,cyfra_94,cyfra_95,cyfra_96,cyfra_97,cyfra_98,cyfra_99  from Cyfry_slowa WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' The first ten columns are added exactly as read. Only from cyfra_10 onward
                    ' does a database NULL become an empty string.
                    cyfry_slowa.Add(myReader(0))
                    cyfry_slowa.Add(myReader(1))
                    cyfry_slowa.Add(myReader(2))
                    cyfry_slowa.Add(myReader(3))
                    cyfry_slowa.Add(myReader(4))
                    cyfry_slowa.Add(myReader(5))
                    cyfry_slowa.Add(myReader(6))
                    cyfry_slowa.Add(myReader(7))
                    cyfry_slowa.Add(myReader(8))
                    cyfry_slowa.Add(myReader(9))

                    ' IsDBNull tests for a NULL column value, and an empty string is added in its
                    ' place so later indexes keep their position.
                    If Not IsDBNull(myReader(10)) Then
                        cyfry_slowa.Add(myReader(10))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(11)) Then
                        cyfry_slowa.Add(myReader(11))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(12)) Then
                        cyfry_slowa.Add(myReader(12))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(13)) Then
                        cyfry_slowa.Add(myReader(13))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(14)) Then
                        cyfry_slowa.Add(myReader(14))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(15)) Then
                        cyfry_slowa.Add(myReader(15))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(16)) Then
                        cyfry_slowa.Add(myReader(16))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(17)) Then
                        cyfry_slowa.Add(myReader(17))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(18)) Then
                        cyfry_slowa.Add(myReader(18))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(19)) Then
                        cyfry_slowa.Add(myReader(19))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(20)) Then
                        cyfry_slowa.Add(myReader(20))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(21)) Then
                        cyfry_slowa.Add(myReader(21))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(22)) Then
                        cyfry_slowa.Add(myReader(22))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(23)) Then
                        cyfry_slowa.Add(myReader(23))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(24)) Then
                        cyfry_slowa.Add(myReader(24))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(25)) Then
                        cyfry_slowa.Add(myReader(25))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(26)) Then
                        cyfry_slowa.Add(myReader(26))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(27)) Then
                        cyfry_slowa.Add(myReader(27))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(28)) Then
                        cyfry_slowa.Add(myReader(28))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(29)) Then
                        cyfry_slowa.Add(myReader(29))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(30)) Then
                        cyfry_slowa.Add(myReader(30))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(31)) Then
                        cyfry_slowa.Add(myReader(31))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(32)) Then
                        cyfry_slowa.Add(myReader(32))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(33)) Then
                        cyfry_slowa.Add(myReader(33))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(34)) Then
                        cyfry_slowa.Add(myReader(34))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(35)) Then
                        cyfry_slowa.Add(myReader(35))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(36)) Then
                        cyfry_slowa.Add(myReader(36))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(37)) Then
                        cyfry_slowa.Add(myReader(37))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(38)) Then
                        cyfry_slowa.Add(myReader(38))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(39)) Then
                        cyfry_slowa.Add(myReader(39))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(40)) Then
                        cyfry_slowa.Add(myReader(40))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(41)) Then
                        cyfry_slowa.Add(myReader(41))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(42)) Then
                        cyfry_slowa.Add(myReader(42))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(43)) Then
                        cyfry_slowa.Add(myReader(43))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(44)) Then
                        cyfry_slowa.Add(myReader(44))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(45)) Then
                        cyfry_slowa.Add(myReader(45))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(46)) Then
                        cyfry_slowa.Add(myReader(46))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(47)) Then
                        cyfry_slowa.Add(myReader(47))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(48)) Then
                        cyfry_slowa.Add(myReader(48))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(49)) Then
                        cyfry_slowa.Add(myReader(49))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(50)) Then
                        cyfry_slowa.Add(myReader(50))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(51)) Then
                        cyfry_slowa.Add(myReader(51))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(52)) Then
                        cyfry_slowa.Add(myReader(52))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(53)) Then
                        cyfry_slowa.Add(myReader(53))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(54)) Then
                        cyfry_slowa.Add(myReader(54))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(55)) Then
                        cyfry_slowa.Add(myReader(55))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(56)) Then
                        cyfry_slowa.Add(myReader(56))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(57)) Then
                        cyfry_slowa.Add(myReader(57))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(58)) Then
                        cyfry_slowa.Add(myReader(58))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(59)) Then
                        cyfry_slowa.Add(myReader(59))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(60)) Then
                        cyfry_slowa.Add(myReader(60))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(61)) Then
                        cyfry_slowa.Add(myReader(61))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(62)) Then
                        cyfry_slowa.Add(myReader(62))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(63)) Then
                        cyfry_slowa.Add(myReader(63))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(64)) Then
                        cyfry_slowa.Add(myReader(64))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(65)) Then
                        cyfry_slowa.Add(myReader(65))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(66)) Then
                        cyfry_slowa.Add(myReader(66))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(67)) Then
                        cyfry_slowa.Add(myReader(67))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(68)) Then
                        cyfry_slowa.Add(myReader(68))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(69)) Then
                        cyfry_slowa.Add(myReader(69))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(70)) Then
                        cyfry_slowa.Add(myReader(70))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(71)) Then
                        cyfry_slowa.Add(myReader(71))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(72)) Then
                        cyfry_slowa.Add(myReader(72))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(73)) Then
                        cyfry_slowa.Add(myReader(73))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(74)) Then
                        cyfry_slowa.Add(myReader(74))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(75)) Then
                        cyfry_slowa.Add(myReader(75))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(76)) Then
                        cyfry_slowa.Add(myReader(76))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(77)) Then
                        cyfry_slowa.Add(myReader(77))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(78)) Then
                        cyfry_slowa.Add(myReader(78))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(79)) Then
                        cyfry_slowa.Add(myReader(79))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(80)) Then
                        cyfry_slowa.Add(myReader(80))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(81)) Then
                        cyfry_slowa.Add(myReader(81))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(82)) Then
                        cyfry_slowa.Add(myReader(82))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(83)) Then
                        cyfry_slowa.Add(myReader(83))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(84)) Then
                        cyfry_slowa.Add(myReader(84))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(85)) Then
                        cyfry_slowa.Add(myReader(85))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(86)) Then
                        cyfry_slowa.Add(myReader(86))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(87)) Then
                        cyfry_slowa.Add(myReader(87))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(88)) Then
                        cyfry_slowa.Add(myReader(88))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(89)) Then
                        cyfry_slowa.Add(myReader(89))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(90)) Then
                        cyfry_slowa.Add(myReader(90))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(91)) Then
                        cyfry_slowa.Add(myReader(91))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(92)) Then
                        cyfry_slowa.Add(myReader(92))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(93)) Then
                        cyfry_slowa.Add(myReader(93))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(94)) Then
                        cyfry_slowa.Add(myReader(94))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(95)) Then
                        cyfry_slowa.Add(myReader(95))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(96)) Then
                        cyfry_slowa.Add(myReader(96))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(97)) Then
                        cyfry_slowa.Add(myReader(97))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(98)) Then
                        cyfry_slowa.Add(myReader(98))
                    Else
                        cyfry_slowa.Add("")
                    End If
                    If Not IsDBNull(myReader(99)) Then
                        cyfry_slowa.Add(myReader(99))
                    Else
                        cyfry_slowa.Add("")
                    End If

                End While
                ' One Close after the row loop. Any failure before it goes to the Catch, which
                ' closes both connections.
                connection.Close()
            Else
                connectionSQL.Open()
                Dim susserquerry As String = "select cyfra_0,cyfra_1,cyfra_2,cyfra_3,cyfra_4,cyfra_5,cyfra_6,cyfra_7,cyfra_8,cyfra_9,cyfra_10,cyfra_11,cyfra_12,cyfra_13,cyfra_14,cyfra_15,cyfra_16,cyfra_17,cyfra_18,cyfra_19,cyfra_20,cyfra_21,cyfra_22,cyfra_23,cyfra_24,cyfra_25,cyfra_26,cyfra_27,cyfra_28,cyfra_29,cyfra_30,cyfra_31,cyfra_32,cyfra_33,cyfra_34,cyfra_35,cyfra_36,cyfra_37,cyfra_38,cyfra_39,cyfra_40,cyfra_41,cyfra_42,cyfra_43,cyfra_44,cyfra_45,cyfra_46,cyfra_47,cyfra_48,cyfra_49,cyfra_50,cyfra_51,cyfra_52,cyfra_53,cyfra_54,cyfra_55,cyfra_56,cyfra_57,cyfra_58,cyfra_59,cyfra_60,cyfra_61,cyfra_62,cyfra_63,cyfra_64,cyfra_65,cyfra_66,cyfra_67,cyfra_68,cyfra_69,cyfra_70,cyfra_71,cyfra_72,cyfra_73,cyfra_74,cyfra_75,cyfra_76,cyfra_77,cyfra_78,cyfra_79,cyfra_80,cyfra_81,cyfra_82,cyfra_83,cyfra_84,cyfra_85,cyfra_86,cyfra_87,cyfra_88,cyfra_89,cyfra_90,cyfra_91,cyfra_92,cyfra_93,cyfra_94,cyfra_95,cyfra_96,cyfra_97,cyfra_98,cyfra_99  from Cyfry_slowa WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry, connectionSQL)
                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                Dim schemaTable As DataTable = myReader.GetSchemaTable
                While myReader.Read()
                    ' The SqlClient branch treats all 100 columns alike. Blank or whitespace-only
                    ' text becomes an empty string; anything else keeps its case and loses
                    ' trailing spaces.
                    If String.IsNullOrWhiteSpace(myReader(0)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(0).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(1)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(1).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(2)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(2).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(3)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(3).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(4)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(4).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(5)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(5).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(6)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(6).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(7)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(7).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(8)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(8).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(9)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(9).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(10)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(10).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(11)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(11).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(12)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(12).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(13)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(13).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(14)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(14).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(15)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(15).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(16)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(16).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(17)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(17).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(18)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(18).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(19)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(19).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(20)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(20).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(21)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(21).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(22)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(22).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(23)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(23).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(24)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(24).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(25)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(25).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(26)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(26).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(27)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(27).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(28)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(28).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(29)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(29).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(30)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(30).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(31)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(31).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(32)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(32).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(33)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(33).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(34)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(34).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(35)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(35).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(36)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(36).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(37)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(37).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(38)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(38).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(39)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(39).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(40)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(40).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(41)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(41).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(42)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(42).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(43)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(43).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(44)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(44).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(45)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(45).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(46)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(46).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(47)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(47).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(48)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(48).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(49)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(49).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(50)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(50).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(51)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(51).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(52)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(52).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(53)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(53).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(54)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(54).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(55)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(55).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(56)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(56).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(57)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(57).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(58)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(58).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(59)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(59).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(60)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(60).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(61)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(61).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(62)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(62).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(63)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(63).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(64)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(64).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(65)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(65).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(66)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(66).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(67)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(67).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(68)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(68).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(69)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(69).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(70)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(70).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(71)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(71).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(72)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(72).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(73)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(73).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(74)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(74).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(75)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(75).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(76)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(76).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(77)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(77).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(78)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(78).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(79)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(79).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(80)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(80).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(81)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(81).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(82)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(82).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(83)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(83).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(84)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(84).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(85)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(85).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(86)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(86).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(87)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(87).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(88)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(88).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(89)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(89).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(90)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(90).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(91)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(91).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(92)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(92).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(93)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(93).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(94)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(94).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(95)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(95).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(96)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(96).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(97)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(97).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(98)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(98).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(99)) Then
                        cyfry_slowa.Add("")
                    Else
                        cyfry_slowa.Add(RTrim(myReader(99).ToString()))
                    End If
                End While

                connectionSQL.Close()
            End If

        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same update as updatee_zapamietywanieLiczb: sc2, or an empty string when it is
    ''' Nothing, is written as a parameter into column sc of the user's row in targettabeli. It
    ''' overloads the list-reading aktualizacjaKart below and is chosen when three strings are
    ''' passed. There is no Try, so failures throw to the caller.
    ''' </summary>
    Sub aktualizacjaKart(ByVal targettabeli As String, ByVal sc As String, ByVal sc2 As String)
        If WindowsXP Then
            connection.Open()
            Dim insert As New OleDb.OleDbDataAdapter
            ' ? is a positional placeholder for OleDb; the parameter name added next is ignored
            ' there.
            Dim cmd As New OleDb.OleDbCommand("UPDATE " & targettabeli & " SET " & sc & " = ? WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connection)
            cmd.Parameters.AddWithValue("@wartosc", If(sc2, ""))
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()

            connection.Close()
        Else
            connectionSQL.Open()
            Dim insert As New SqlClient.SqlDataAdapter
            Dim cmd As New SqlClient.SqlCommand("UPDATE " & targettabeli & " SET " & sc & " = @wartosc WHERE  ([Id_Uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " )", connectionSQL)
            cmd.Parameters.AddWithValue("@wartosc", If(sc2, ""))
            insert.InsertCommand = cmd
            insert.InsertCommand.ExecuteNonQuery()
            connectionSQL.Close()
        End If
    End Sub
    ''' <summary>
    ''' Refills four lists with the user's 13 names from karty_serca, karty_wino, karty_dzwonki and
    ''' karty_zyro, in the column order S_As, S_2 to S_10, S_J, S_Q, S_K. In each list, index 0 is
    ''' S_As, index 9 is S_10 and index 12 is S_K. All four lists are cleared first, so unlike the
    ''' other readers this one replaces what the caller held. A failure on one table leaves the
    ''' lists for the later tables empty.
    ''' </summary>
    Sub aktualizacjaKart(ByRef Karty_Serca_Nazwy As List(Of String), ByRef Karty_Wino_Nazwy As List(Of String), ByRef Karty_dzwonki_Nazwy As List(Of String), ByRef Karty_zyro_Nazwy As List(Of String))
        Karty_Serca_Nazwy.Clear()
        Karty_Wino_Nazwy.Clear()
        Karty_dzwonki_Nazwy.Clear()
        Karty_zyro_Nazwy.Clear()
        Try
            If WindowsXP Then

                connection.Open()
                Dim susserquerry As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_serca WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry, connection)
                Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    ' OleDb values are added as read, with no NULL or trimming handling. The
                    ' SqlClient branch below blanks whitespace values and trims trailing spaces.
                    Karty_Serca_Nazwy.Add(myReader(0))
                    Karty_Serca_Nazwy.Add(myReader(1))
                    Karty_Serca_Nazwy.Add(myReader(2))
                    Karty_Serca_Nazwy.Add(myReader(3))
                    Karty_Serca_Nazwy.Add(myReader(4))
                    Karty_Serca_Nazwy.Add(myReader(5))
                    Karty_Serca_Nazwy.Add(myReader(6))
                    Karty_Serca_Nazwy.Add(myReader(7))
                    Karty_Serca_Nazwy.Add(myReader(8))
                    Karty_Serca_Nazwy.Add(myReader(9))
                    Karty_Serca_Nazwy.Add(myReader(10))
                    Karty_Serca_Nazwy.Add(myReader(11))
                    Karty_Serca_Nazwy.Add(myReader(12))
                End While
                ' The four reads run one after another on the same open OleDb connection, which is
                ' closed once after the last table.
                Dim susserquerry2 As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_wino WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand2 As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry2, connection)
                Dim myReader2 As OleDb.OleDbDataReader = myCommand2.ExecuteReader()
                While myReader2.Read()
                    Karty_Wino_Nazwy.Add(myReader2(0))
                    Karty_Wino_Nazwy.Add(myReader2(1))
                    Karty_Wino_Nazwy.Add(myReader2(2))
                    Karty_Wino_Nazwy.Add(myReader2(3))
                    Karty_Wino_Nazwy.Add(myReader2(4))
                    Karty_Wino_Nazwy.Add(myReader2(5))
                    Karty_Wino_Nazwy.Add(myReader2(6))
                    Karty_Wino_Nazwy.Add(myReader2(7))
                    Karty_Wino_Nazwy.Add(myReader2(8))
                    Karty_Wino_Nazwy.Add(myReader2(9))
                    Karty_Wino_Nazwy.Add(myReader2(10))
                    Karty_Wino_Nazwy.Add(myReader2(11))
                    Karty_Wino_Nazwy.Add(myReader2(12))
                End While
                Dim susserquerry3 As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_dzwonki WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand3 As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry3, connection)
                Dim myReader3 As OleDb.OleDbDataReader = myCommand3.ExecuteReader()
                While myReader3.Read()
                    Karty_dzwonki_Nazwy.Add(myReader3(0))
                    Karty_dzwonki_Nazwy.Add(myReader3(1))
                    Karty_dzwonki_Nazwy.Add(myReader3(2))
                    Karty_dzwonki_Nazwy.Add(myReader3(3))
                    Karty_dzwonki_Nazwy.Add(myReader3(4))
                    Karty_dzwonki_Nazwy.Add(myReader3(5))
                    Karty_dzwonki_Nazwy.Add(myReader3(6))
                    Karty_dzwonki_Nazwy.Add(myReader3(7))
                    Karty_dzwonki_Nazwy.Add(myReader3(8))
                    Karty_dzwonki_Nazwy.Add(myReader3(9))
                    Karty_dzwonki_Nazwy.Add(myReader3(10))
                    Karty_dzwonki_Nazwy.Add(myReader3(11))
                    Karty_dzwonki_Nazwy.Add(myReader3(12))
                End While
                Dim susserquerry4 As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_zyro WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand4 As OleDb.OleDbCommand = New OleDb.OleDbCommand(susserquerry4, connection)
                Dim myReader4 As OleDb.OleDbDataReader = myCommand4.ExecuteReader()
                While myReader4.Read()
                    Karty_zyro_Nazwy.Add(myReader4(0))
                    Karty_zyro_Nazwy.Add(myReader4(1))
                    Karty_zyro_Nazwy.Add(myReader4(2))
                    Karty_zyro_Nazwy.Add(myReader4(3))
                    Karty_zyro_Nazwy.Add(myReader4(4))
                    Karty_zyro_Nazwy.Add(myReader4(5))
                    Karty_zyro_Nazwy.Add(myReader4(6))
                    Karty_zyro_Nazwy.Add(myReader4(7))
                    Karty_zyro_Nazwy.Add(myReader4(8))
                    Karty_zyro_Nazwy.Add(myReader4(9))
                    Karty_zyro_Nazwy.Add(myReader4(10))
                    Karty_zyro_Nazwy.Add(myReader4(11))
                    Karty_zyro_Nazwy.Add(myReader4(12))
                End While

                connection.Close()
            Else

                connectionSQL.Open()
                Dim susserquerry As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_serca WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry, connectionSQL)
                Dim myReader As SqlClient.SqlDataReader = myCommand.ExecuteReader()
                While myReader.Read()

                    ' Whitespace-only names become an empty string and others lose trailing
                    ' spaces, so each list keeps 13 entries per matching row.
                    If String.IsNullOrWhiteSpace(myReader(0)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(0).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(1)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(1).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(2)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(2).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(3)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(3).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(4)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(4).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(5)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(5).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(6)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(6).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(7)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(7).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(8)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(8).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(9)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(9).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(10)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(10).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(11)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(11).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader(12)) Then
                        Karty_Serca_Nazwy.Add("")
                    Else
                        Karty_Serca_Nazwy.Add(RTrim(myReader(12).ToString()))
                    End If

                End While
                ' Closing and reopening between tables lets the next command run, because
                ' SqlClient allows one open reader per connection and this reader is never closed
                ' explicitly.
                connectionSQL.Close()
                connectionSQL.Open()

                Dim susserquerry2 As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_wino WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand2 As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry2, connectionSQL)
                Dim myReader2 As SqlClient.SqlDataReader = myCommand2.ExecuteReader()
                While myReader2.Read()
                    If String.IsNullOrWhiteSpace(myReader2(0)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(0).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(1)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(1).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(2)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(2).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(3)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(3).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(4)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(4).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(5)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(5).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(6)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(6).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(7)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(7).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(8)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(8).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(9)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(9).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(10)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(10).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(11)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(11).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader2(12)) Then
                        Karty_Wino_Nazwy.Add("")
                    Else
                        Karty_Wino_Nazwy.Add(RTrim(myReader2(12).ToString()))
                    End If

                End While
                ' Reopened for karty_dzwonki for the same single-reader reason.
                connectionSQL.Close()
                connectionSQL.Open()

                Dim susserquerry3 As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_dzwonki WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand3 As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry3, connectionSQL)
                Dim myReader3 As SqlClient.SqlDataReader = myCommand3.ExecuteReader()
                While myReader3.Read()
                    If String.IsNullOrWhiteSpace(myReader3(0)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(0).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(1)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(1).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(2)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(2).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(3)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(3).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(4)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(4).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(5)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(5).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(6)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(6).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(7)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(7).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(8)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(8).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(9)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(9).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(10)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(10).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(11)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(11).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader3(12)) Then
                        Karty_dzwonki_Nazwy.Add("")
                    Else
                        Karty_dzwonki_Nazwy.Add(RTrim(myReader3(12).ToString()))
                    End If

                End While
                ' Reopened for karty_zyro for the same single-reader reason.
                connectionSQL.Close()
                connectionSQL.Open()

                Dim susserquerry4 As String = "select S_As,S_2,S_3,S_4,S_5,S_6,S_7,S_8,S_9,S_10,S_J,S_Q,S_K  from karty_zyro WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim myCommand4 As SqlClient.SqlCommand = New SqlClient.SqlCommand(susserquerry4, connectionSQL)
                Dim myReader4 As SqlClient.SqlDataReader = myCommand4.ExecuteReader()
                While myReader4.Read()
                    If String.IsNullOrWhiteSpace(myReader4(0)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(0).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(1)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(1).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(2)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(2).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(3)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(3).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(4)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(4).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(5)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(5).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(6)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(6).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(7)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(7).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(8)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(8).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(9)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(9).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(10)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(10).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(11)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(11).ToString()))
                    End If
                    If String.IsNullOrWhiteSpace(myReader4(12)) Then
                        Karty_zyro_Nazwy.Add("")
                    Else
                        Karty_zyro_Nazwy.Add(RTrim(myReader4(12).ToString()))
                    End If

                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            ' Both connections are closed whichever branch failed, and the exception text is
            ' shown. The lists keep whatever was added before the failure.
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
