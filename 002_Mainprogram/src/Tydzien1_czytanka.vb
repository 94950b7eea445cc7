' Runs a timed reading exercise: text from data\dc\Tydzien1.txt is split into words, laid out in
' fixed pages of labels supplied by czytelnia, and revealed word by word at a chosen
' words-per-minute speed. On load, Test paginates the whole text once into iloscStron (first-word
' indices of each page), and budujstrone shows the first page. Button1 starts Timer1, an overall
' countdown that slides Panel6, and the reveal chain: TimeroweBudowanieStrony starts Timer3, which
' adds one word per tick. Timer3 hands over to Timer2 to move to the next label, and
' przerzucstrone turns the page once the labels or the words run out.
Imports System.IO

Public Class Tydzien1_czytanka
    Dim linijkiKsiazki As New List(Of String)
    Dim czytelnia As New czytelnia_Class
    Dim tekst As String = ""
    Public ListaSlow As New List(Of String)
    Dim stronaDowyswietlenia As Integer = 1
    Private _CURSOR As Bitmap
    Private ico As Icon
    Private customCursor As Cursor
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean
    Dim licznik As Integer = 0
    Dim setka As Integer = 0
    Dim kontroler As Integer = 0
    Dim iloscStron As New List(Of Integer)
    Dim testowylicznik As Integer = 0
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    Dim szybkosc As Integer
    Public imActive As Boolean = False
    Dim defaultEX As Integer = -1
    ''' <summary>
    ''' When not in design mode and imActive is False, it adds the WS_EX_COMPOSITED extended style
    ''' (&amp;H2000000) so the whole window is composited; otherwise it turns on the double-buffered
    ''' user-paint styles. defaultEX keeps the base ExStyle from the first read.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim params As CreateParams = MyBase.CreateParams
            If defaultEX = -1 Then defaultEX = params.ExStyle
            If Not DesignMode And Not imActive Then
                params.ExStyle = params.ExStyle Or &H2000000
            Else
                Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
                        ControlStyles.OptimizedDoubleBuffer Or
                        ControlStyles.UserPaint, True)
            End If
            Return params
        End Get
    End Property

    ''' <summary>
    ''' SetStyle alone only records the flags; UpdateStyles makes the window apply them straight
    ''' away.
    ''' </summary>
    Private Sub PreVentFlicker()
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()
    End Sub
    Public _encoder As Integer
    Dim _stop As Boolean = False
    Dim liczba As Integer
    Dim ii As Integer
    Dim NowyWiersz As String
    Dim interval_slow_na_minute As Integer


    ''' <summary>
    ''' Order matters: polaczenie fills Label4 with the stored speed, which is read as a number
    ''' before the unit suffix is appended. The text is then normalised, split into ListaSlow,
    ''' paginated and shown.
    ''' </summary>
    Private Sub Tydzien1_czytanka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien1", Label8, Label4, Label9)

        ' Implicit String-to-Integer conversion, so this must run before Label4 gets its "
        ' słów/minute" suffix.
        szybkosc = Label4.Text
        Label4.Text = Label4.Text & " słów/minute"
        Label8.Text = Label8.Text & " %"


        czytelnia.kreatorStrony(Panel1, 0)

        'wczytanie pliku - jeżeli file exists
        If File.Exists(My.Application.Info.DirectoryPath & "\data\dc\Tydzien1.txt") Then


            ' Decoded with Encoding.Default; if the file is missing, tekst stays empty and the
            ' error branch below runs.
            tekst = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\data\dc\Tydzien1.txt", System.Text.Encoding.Default)


        End If
        ' NumericUpDown1.Maximum is 1000, so the suggested speed is capped at that maximum.
        NumericUpDown1.Value = Math.Min(szybkosc + 50, NumericUpDown1.Maximum)
        If tekst.Length = 0 Then
            MsgBox("Wystąpił bląd z twoją książką.")

        Else

            ListaSlow.Clear()
            ' Each punctuation pair first turns " . " into ". ", then puts a space after every
            ' mark, so both "a.b" and "a . b" end up as "a. b". Any doubled spaces left are
            ' collapsed further down.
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
            ' Each line feed becomes a separate "///n" token once the text is split. The layout
            ' code treats that token as "end this label here".
            tekst = Replace(tekst, Chr(10), " ///n ")
            ' The triple replace runs before the double one, so three spaces become one directly;
            ' "a.  b" from the steps above also collapses to "a. b".
            tekst = Replace(tekst, "   ", " ")
            tekst = Replace(tekst, "  ", " ")

            Dim slowa() As String = tekst.Split(Chr(32)) 'dzielimy tekst na poszczegolne słowa
            Dim nowyTekst As String = ""
            ListaSlow.Clear()

            For licznikSlow As Integer = 0 To slowa.Length - 1
                ListaSlow.Add(slowa(licznikSlow))
            Next

            ' Test must run before budujstrone, because iloscStron is empty until then.
            Test()

            ' iloscStron(0) is 0, so this fills the black labels with the first page for preview.
            ' With iloscStron = {0, 120, 240, 300}, Label3 reads "1 / 3", because the last entry
            ' only marks where the final page ends.
            budujstrone(iloscStron(stronaDowyswietlenia - 1), False)
            Label3.Text = stronaDowyswietlenia.ToString & " / " & (iloscStron.Count - 1).ToString

        End If
    End Sub


    ''' <summary>
    ''' The custom cursor is built once and reused on later clicks; FormClosed releases it. The gray
    ''' labels receive the current page as a preview, and the timed reveal then writes the same
    ''' words over them in black.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        If customCursor Is Nothing Then
            _CURSOR = My.Resources.kursor_kropka
            _CURSOR.MakeTransparent(Color.White)
            ' GetHicon creates an unmanaged icon handle that Icon.FromHandle does not take
            ' ownership of, which is why FormClosed calls DestroyIcon.
            ico = Icon.FromHandle(_CURSOR.GetHicon)
            customCursor = New Cursor(ico.Handle)
        End If
        Panel1.Cursor = customCursor

        Panel2.Visible = False
        Timer1.Start()
        _stop = False

        ' Label4 now shows the total token count, including "///n" markers, instead of the speed.
        Label4.Text = ListaSlow.Count
        budujstrone(iloscStron(stronaDowyswietlenia - 1), True)

        TimeroweBudowanieStrony(iloscStron(stronaDowyswietlenia - 1))

    End Sub
    ''' <summary>
    ''' A dry run of the page layout on czytelnia's test labels, using the same rules as
    ''' budujstrone. Each pass of the outer loop fills every test label once, which makes one page,
    ''' then records the index of the next page's first word. The page boundaries therefore match
    ''' what the visible labels will hold.
    ''' </summary>
    Private Sub Test()

        iloscStron.Add(0)

        While testowylicznik < (ListaSlow.Count - 2)
            Dim pauza As String = ""
            For licznikLabeli = 0 To czytelnia.listaLabeliTestowa.Count - 1
                czytelnia.listaLabeliTestowa(licznikLabeli).Text = ""
                Dim pierwszy As Boolean = True


                If testowylicznik < ListaSlow.Count - 1 Then


                    ' A lone "-" token fills nothing in this label. It is carried in pauza and put
                    ' in front of the first word of the next label.
                    If ListaSlow(testowylicznik).ToString = "-" Then
                        pauza = ListaSlow(testowylicznik).ToString

                        testowylicznik += 1
                    Else
                        ' Length is checked before appending, so a label can exceed 65 characters
                        ' by one word. For example, at 62 characters, adding " słowami" gives 70
                        ' and the loop then stops.
                        While testowylicznik < ListaSlow.Count AndAlso czytelnia.listaLabeliTestowa(licznikLabeli).Text.Length <= 65
                            If ListaSlow(testowylicznik).ToString = "///n" Then
                                testowylicznik += 1
                                Exit While
                            Else

                                If pauza.Length > 0 Then
                                    czytelnia.listaLabeliTestowa(licznikLabeli).Text &= pauza.ToUpper & " " & ListaSlow(testowylicznik) & " "
                                    testowylicznik += 1
                                    pauza = ""
                                Else
                                    If pierwszy Then
                                        czytelnia.listaLabeliTestowa(licznikLabeli).Text &= ListaSlow(testowylicznik)
                                        pierwszy = False
                                    Else
                                        czytelnia.listaLabeliTestowa(licznikLabeli).Text &= " " & ListaSlow(testowylicznik)
                                    End If
                                    testowylicznik += 1
                                End If
                            End If
                        End While
                    End If
                End If
            Next
            ' After the last page this is the end position, which is why the page count shown is
            ' Count - 1.
            iloscStron.Add(testowylicznik)
        End While

    End Sub


    ''' <summary>
    ''' Stops all three timers first, so no tick touches labels of a closing form.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        Timer2.Stop()
        Timer3.Stop()
        Timer1.Stop()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
                   ControlStyles.OptimizedDoubleBuffer Or
                   ControlStyles.UserPaint, False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick moves Panel6 one pixel left. Starting from X = 0, the 700th tick reaches -700,
    ''' ends the exercise, awards 10 points on dzien1 and resets the bar.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim poz As New System.Drawing.Point
        poz = Panel6.Location
        poz.X -= 1
        Panel6.Location = poz
        If poz.X = -700 Then
            _stop = True
            Timer1.Stop()
            Timer2.Stop()
            Timer3.Stop()


            Panel3.Location = New Point(303, 100)
            Panel3.Visible = True
            Panel3.BringToFront()
            dzien1.punkty_suma += 10

            dzien1.Label3.Text = dzien1.punkty_suma
            Panel6.Location = New System.Drawing.Point(0, 0)

        End If

    End Sub


    ''' <summary>
    ''' Prepares the black labels for one page starting at word index start, then starts Timer3 at
    ''' the reading speed.
    ''' </summary>
    Public Sub TimeroweBudowanieStrony(ByVal start As Integer)

        liczba = start
        NowyWiersz = ""

        ' Milliseconds per word. At 300 words/min, 1000 / (300 / 60) = 200 ms; at 350, 1000 /
        ' 5.833 = 171.4, floored to 171.
        interval_slow_na_minute = Math.Floor(1000 / (NumericUpDown1.Value / 60))
        Timer2.Interval = 300
        Timer3.Interval = interval_slow_na_minute

        ' The black labels are cleared and raised above the gray ones so the reveal covers the
        ' preview; under Mono only sending the gray one back raises the black one.
        For licznikLabeli = 0 To czytelnia.listaLabeli.Count - 1
            czytelnia.listaLabeli(licznikLabeli).Text = ""
            czytelnia.listaLabeli(licznikLabeli).ForeColor = Color.Black
            czytelnia.listaLabeli(licznikLabeli).BringToFront()
            czytelnia.listaLabeli_szare(licznikLabeli).SendToBack()
        Next


        ' ii is the index of the label being written; pauzaCzytania carries a pending "-" between
        ' labels.
        ii = 0
        pauzaCzytania = ""

        Timer3.Start()
    End Sub
    Dim pierwszyZlisty As Boolean = True
    Dim pauzaCzytania As String = ""
    ''' <summary>
    ''' Moves the reveal to the next label. Reaching listaLabeli.Count means the page is full, so
    ''' the page is turned instead of restarting Timer3.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ii += 1
        pierwszyZlisty = True
        If ii = czytelnia.listaLabeli.Count Then
            Timer2.Stop()
            przerzucstrone()
            Exit Sub
        Else
            ' If the token after the current position is a line marker, both timers drop to 10 ms.
            ' Timer3 sets its own interval back to the reading speed when it consumes the marker.
            If liczba + 1 < ListaSlow.Count AndAlso ListaSlow(liczba + 1).ToString = "///n" Then
                Timer3.Interval = 10
                Timer2.Interval = 10

            Else
                Timer2.Interval = 200
            End If
            Timer2.Stop()

            Timer3.Start()
        End If
    End Sub

    ''' <summary>
    ''' Adds one word per tick to label ii, following budujstrone's rules so the black text matches
    ''' the gray preview. A "///n" token, a leading "-" or a label past 65 characters stops Timer3
    ''' and starts Timer2. Running out of words turns the page.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Set on every tick, so when Timer3 hands over, Timer2 always fires after 10 ms; the 300
        ' and 200 values set elsewhere are replaced before Timer2 is restarted.
        Timer2.Interval = 10

        If liczba < ListaSlow.Count Then
            If ListaSlow(liczba).ToString = "///n" Then
                liczba += 1
                Timer3.Stop()
                Timer3.Interval = interval_slow_na_minute
                Timer2.Start()
            ElseIf pierwszyZlisty AndAlso czytelnia.listaLabeli(ii).Text.Length = 0 AndAlso liczba < ListaSlow.Count - 1 AndAlso ListaSlow(liczba).ToString = "-" Then
                ' As in budujstrone, a lone "-" leaves this label empty and prefixes the first
                ' word of the next label.
                pauzaCzytania = ListaSlow(liczba).ToString
                liczba += 1
                Timer3.Stop()
                Timer2.Start()
            Else
                If czytelnia.listaLabeli(ii).Text.Length <= 65 Then

                    If pauzaCzytania.Length > 0 Then
                        czytelnia.listaLabeli(ii).Text &= pauzaCzytania.ToUpper & " " & ListaSlow(liczba) & " "
                        pauzaCzytania = ""
                    ElseIf pierwszyZlisty Then
                        czytelnia.listaLabeli(ii).Text &= ListaSlow(liczba)
                        pierwszyZlisty = False
                    Else
                        czytelnia.listaLabeli(ii).Text &= " " & ListaSlow(liczba)
                    End If
                    liczba += 1
                Else
                    Timer3.Stop()
                    Timer2.Start()
                End If
            End If
        Else
            Timer3.Stop()
            przerzucstrone()
        End If
    End Sub


    ''' <summary>
    ''' Clears the preview. On the last page it stops everything and shows Panel3 without the points
    ''' Timer1 awards; otherwise it advances the page counter and starts the next page.
    ''' </summary>
    Private Sub przerzucstrone()
        _stop = True
        For aaa = 0 To czytelnia.listaLabeli_szare.Count - 1
            czytelnia.listaLabeli_szare(aaa).Text = ""

        Next

        ' stronaDowyswietlenia is 1-based, and the final iloscStron entry is an end marker, so
        ' Count - 1 is the last page.
        If stronaDowyswietlenia = (iloscStron.Count - 1) Then
            Timer1.Stop()
            Timer2.Stop()
            Timer3.Stop()


            Panel3.Location = New Point(303, 100)
            Panel3.Visible = True
        Else

            stronaDowyswietlenia += 1

            Label3.Text = stronaDowyswietlenia.ToString & " / " & (iloscStron.Count - 1).ToString
            ' DoEvents lets the new page number paint before the half-second Sleep, which blocks
            ' the UI thread; the second call flushes anything queued during it.
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            Application.DoEvents()
            Me.budujstrone(iloscStron(stronaDowyswietlenia - 1), True)
            TimeroweBudowanieStrony(Me.iloscStron(stronaDowyswietlenia - 1))
        End If
    End Sub
    ''' <summary>
    ''' Lays out one page from word index start, into the gray preview labels when szara is True or
    ''' into the black labels otherwise. It applies the same wrap, "///n" and "-" rules as Test, and
    ''' does not return the end index, since Test has already computed it.
    ''' </summary>
    Public Sub budujstrone(ByVal start As Integer, ByVal szara As Boolean)
        Dim licznik As Integer = start
        Dim pauza As String = ""
        If szara = True Then
            For licznikLabeli = 0 To czytelnia.listaLabeli_szare.Count - 1
                czytelnia.listaLabeli_szare(licznikLabeli).Text = ""
                Dim pierwszy As Boolean = True
                czytelnia.listaLabeli_szare(licznikLabeli).ForeColor = Color.LightGray
                If licznik < ListaSlow.Count - 1 Then
                    If ListaSlow(licznik).ToString = "-" Then
                        pauza = ListaSlow(licznik).ToString

                        licznik += 1
                    Else
                        While licznik < ListaSlow.Count AndAlso czytelnia.listaLabeli_szare(licznikLabeli).Text.Length <= 65

                            If ListaSlow(licznik).ToString = "///n" Then
                                licznik += 1
                                Exit While
                            Else

                                If pauza.Length > 0 Then
                                    czytelnia.listaLabeli_szare(licznikLabeli).Text &= pauza.ToUpper & " " & ListaSlow(licznik) & " "
                                    licznik += 1
                                    pauza = ""
                                Else
                                    If pierwszy Then
                                        czytelnia.listaLabeli_szare(licznikLabeli).Text &= ListaSlow(licznik)
                                        pierwszy = False
                                    Else
                                        czytelnia.listaLabeli_szare(licznikLabeli).Text &= " " & ListaSlow(licznik)
                                    End If
                                    licznik += 1
                                End If
                            End If
                        End While
                    End If
                End If
            Next
        Else
            For licznikLabeli = 0 To czytelnia.listaLabeli.Count - 1

                Dim pierwszy As Boolean = True
                czytelnia.listaLabeli(licznikLabeli).Text = ""


                If licznik < ListaSlow.Count - 1 Then


                    If ListaSlow(licznik).ToString = "-" Then
                        pauza = ListaSlow(licznik).ToString

                        licznik += 1
                    Else
                        While licznik < ListaSlow.Count AndAlso czytelnia.listaLabeli(licznikLabeli).Text.Length <= 65

                            If ListaSlow(licznik).ToString = "///n" Then
                                licznik += 1
                                Exit While
                            Else

                                If pauza.Length > 0 Then
                                    czytelnia.listaLabeli(licznikLabeli).Text &= pauza.ToUpper & " " & ListaSlow(licznik) & " "
                                    licznik += 1
                                    pauza = ""
                                Else
                                    If pierwszy Then
                                        czytelnia.listaLabeli(licznikLabeli).Text &= ListaSlow(licznik)
                                        pierwszy = False
                                    Else
                                        czytelnia.listaLabeli(licznikLabeli).Text &= " " & ListaSlow(licznik)
                                    End If
                                    licznik += 1
                                End If
                            End If
                        End While
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Releases the cursor in reverse order of creation, after Panel1 has stopped using it.
    ''' </summary>
    Private Sub Tydzien1_czytanka_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If customCursor IsNot Nothing Then
            Panel1.Cursor = Cursors.Default
            customCursor.Dispose()
            ' user32 has no DestroyIcon under Mono.
            If Type.GetType("Mono.Runtime") Is Nothing Then DestroyIcon(ico.Handle)
            ico.Dispose()
            _CURSOR.Dispose()
            customCursor = Nothing
        End If
    End Sub

    ''' <summary>
    ''' If a dzien1 form is open, its panel gets dzien1_pods back and the form is re-enabled before
    ''' this form closes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Application.OpenForms().OfType(Of Main_program.dzien1).Any Then
            dzien1.Panel3_nieRes.Controls.Clear()
            dzien1.Panel3_nieRes.Controls.Add(dzien1.dzien1_pods)

            dzien1.Enabled = True

            Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
             ControlStyles.OptimizedDoubleBuffer Or
             ControlStyles.UserPaint, False)
            Me.Close()


        End If

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
               ControlStyles.OptimizedDoubleBuffer Or _
               ControlStyles.UserPaint, False)
        Me.Close()
    End Sub
End Class
