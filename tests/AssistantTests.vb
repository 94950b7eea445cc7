Imports RaldeRaUp_asystent

''' <summary>
''' The reading assistant (part 001): its settings file and its text splitting, through Form1 and
''' its settings form as the program joins them. Runs with the test runner copied into bin, so that
''' My.Application.Info.DirectoryPath is the program's folder.
''' </summary>
Public Class AssistantTests
    ''' <summary>
    ''' The tests share one settings file in a data folder under the runner's base directory, the
    ''' folder where the program looks for it. Each test either deletes it, overwrites it or reads
    ''' what the last Form1 left there.
    ''' </summary>
    Private ReadOnly plik As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "asystent.cfg")

    ''' <summary>
    ''' Returns a fresh, shown default Form1. Assigning Nothing to a My.Forms property disposes the
    ''' old default instance, and the next read creates a new one. Showing it runs its startup, so
    ''' every test starts from whatever the settings file holds at that moment.
    ''' </summary>
    Private Function NowyForm1() As Form1
        Dim f = RaldeRaUp_asystent.My.MyProject.Forms.Form1
        ' A hidden Form1, for example one left in the tray, is not closed here but is still
        ' dropped on the next line.
        If f.Visible Then f.Close()
        RaldeRaUp_asystent.My.MyProject.Forms.Form1 = Nothing
        f = RaldeRaUp_asystent.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SettingsAreWrittenSavedAndReset()
        ' With the file deleted, Form1's startup has to write a default file: 19 lines, with 240
        ' as the interval.
        Directory.CreateDirectory(Path.GetDirectoryName(plik))
        File.Delete(plik)
        Dim f = NowyForm1()
        Assert.Equal(19, File.ReadAllLines(plik).Length)
        Assert.Equal(240, f.interwal)

        f.interwal = 60000 ' the slowest the flash reader's "-" goes
        ' The settings form works on the default Form1 instance, so its changes reach f.
        Dim u = RaldeRaUp_asystent.My.MyProject.Forms.Ustawienia
        u.Show()
        u.NumericInterwal.Value = 120
        u.CheckBoxKolumna.Checked = True
        u.ButtonZapisz.PerformClick()
        ' The second line holds the interval as text. It is 120 from the numeric control, not the
        ' 60000 already in Form1, so saving takes the control's value.
        Assert.Equal("120", File.ReadAllLines(plik)(1))

        f.Close()
        ' A new Form1 reads the saved file, so the column checkbox comes back as
        ' kolumnajakopierwsza and the interval as 120.
        f = NowyForm1()
        Assert.Equal(120, f.interwal)
        Assert.True(f.kolumnajakopierwsza)

        u = RaldeRaUp_asystent.My.MyProject.Forms.Ustawienia
        u.Show()
        ' The factory reset sets both the open Form1's field and the settings control back to 240.
        u.ButtonFabryczne.PerformClick()
        Assert.Equal(240, f.interwal)
        Assert.Equal(240, u.NumericInterwal.Value)
        u.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub DamagedSettingsFileIsReplacedByDefaults()
        Directory.CreateDirectory(Path.GetDirectoryName(plik))
        ' A first line that is not a colour, and only two lines, make Form1 treat the file as
        ' damaged. It rewrites the full 19-line default and uses 240.
        File.WriteAllLines(plik, {"to nie kolor", "x"})
        Dim f = NowyForm1()
        Assert.Equal(240, f.interwal)
        Assert.Equal(19, File.ReadAllLines(plik).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub PastedTextIsSplitIntoWordListsAndOpensTheReader()
        Dim f = NowyForm1()
        ' Column mode off and a word count of 1 decide how listaslow groups the words checked
        ' below.
        f.kolumnajakopierwsza = False
        f.iloscSlow = 1
        ' Wklej is private, so it is reached through reflection and reads the clipboard itself.
        Dim wklej = GetType(Form1).GetMethod("Wklej", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Clipboard.Clear()
        wklej.Invoke(f, Nothing)
        ' An empty clipboard leaves the word list empty.
        Assert.Empty(f.listaslow2)

        ' The line break separates words. A full stop followed directly by a letter also splits,
        ' and the stop stays with the word before it: "domowy.Koniec" gives "domowy." and
        ' "Koniec". In listaslow the short words are grouped: "a to ", "jest", "kot domowy.",
        ' "Koniec".
        Clipboard.SetText("a to jest kot" & vbCrLf & "domowy.Koniec")
        wklej.Invoke(f, Nothing)
        Assert.Equal({"a", "to", "jest", "kot", "domowy.", "Koniec"}, f.listaslow2.ToArray())
        Assert.Equal({"a to ", "jest", "kot domowy.", "Koniec"}, f.listaslow.ToArray())
        ' A short word ending the text is kept as its own entry with a trailing space ("i "), not
        ' dropped or left waiting for a next word.
        Clipboard.SetText("domowy i")
        wklej.Invoke(f, Nothing)
        Assert.Equal({"domowy", "i "}, f.listaslow.ToArray())
        ' The paste also opens the flash reader, which the test closes.
        Assert.True(Application.OpenForms().OfType(Of Tahistoskop).Any)
        RaldeRaUp_asystent.My.MyProject.Forms.Tahistoskop.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub StartsTheMainProgramBesideItOrOffersTheWindowThatAddsIt()
        NaWatku(AddressOf StartLubAktualizacja)
    End Sub

    ''' <summary>
    ''' Menu choice 3 starts the main program file beside the assistant when it exists. When it does
    ''' not, it asks one question and opens the aktualizacja window.
    ''' </summary>
    Private Sub StartLubAktualizacja()
        Dim f = NowyForm1()
        Dim menu = GetType(Form1).GetMethod("menuChoice2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RaldeRa up.exe")
        Dim pytania As Integer = 0
        ' A WinForms timer ticks on this thread's message loop, which keeps running inside a modal
        ' message box. Every 100 ms it answers Yes to any open form whose type name contains
        ' "MessageBox" and counts it in pytania.
        Dim zegar As New Timer With {.Interval = 100}
        AddHandler zegar.Tick, Sub()
                                   For Each okno In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.GetType().Name.Contains("MessageBox")).ToList()
                                       pytania += 1
                                       okno.DialogResult = DialogResult.Yes
                                       okno.Close()
                                   Next
                               End Sub
        zegar.Start()
        ' Moved, not overwritten: this process has the main program's assembly loaded.
        File.Delete(program & ".bak")
        File.Move(program, program & ".bak")
        Try
            ' A program that ends at once stands under the main program's name.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xunit.console.exe"), program)
            menu.Invoke(f, {New ToolStripMenuItem With {.Tag = 3}, EventArgs.Empty})
            ' While the file exists, no question is asked and no aktualizacja window opens.
            Assert.Equal(0, pytania)
            Assert.False(Application.OpenForms().OfType(Of aktualizacja).Any)

            File.Delete(program)
            menu.Invoke(f, {New ToolStripMenuItem With {.Tag = 3}, EventArgs.Empty})
            ' With the file gone, exactly one question was answered.
            Assert.Equal(1, pytania)
            Assert.True(Application.OpenForms().OfType(Of aktualizacja).Any)
        Finally
            zegar.Stop()
            File.Delete(program)
            File.Move(program & ".bak", program)
            RaldeRaUp_asystent.My.MyProject.Forms.aktualizacja.Close()
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The flash reader keeps the short words that end a dropped text, and its "+" works from the
    ''' shortest interval the settings allow.
    ''' </summary>
    <Fact>
    Public Sub FlashReaderKeepsTheLastShortWordsAndSpeedsUpFromOneMillisecond()
        Dim f = NowyForm1()
        f.iloscSlow = 1
        Dim t As New Tahistoskop
        Dim flagi = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' iloscSlow was set on the default Form1 just before, and with it this text gives "jest",
        ' "kot i ", "on ": the closing short words are kept, each with a trailing space.
        t.Reorganizacja("jest kot i on")
        Dim lista = DirectCast(GetType(Tahistoskop).GetField("listaSlowDotah", flagi).GetValue(t), List(Of String))
        Assert.Equal({"jest", "kot i ", "on "}, lista.ToArray())

        ' At an interval of 1, the test checks what the "+" click shows in the label and stores in
        ' Form1's interval.
        t.Timer1.Interval = 1
        GetType(Tahistoskop).GetMethod("Panel3_MouseClick", flagi).Invoke(t, {t.Panel3, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.Equal("60000 SNM", t.Label2.Text)
        Assert.Equal(1, f.interwal)
        t.Dispose()
        ' The interval is set back to 240 on Form1 before it closes.
        f.interwal = 240
        f.Close()
    End Sub

    <Fact>
    Public Sub HidesToTheTrayAndComesBackOnItsIcon()
        Dim f = NowyForm1()
        Dim flagi = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Menu choice 5 hides the form and shows the tray icon. A left click on the icon reverses
        ' both.
        GetType(Form1).GetMethod("menuChoice2", flagi).Invoke(f, {New ToolStripMenuItem With {.Tag = 5}, EventArgs.Empty})
        Assert.False(f.Visible)
        Assert.True(f.NotifyIcon1.Visible)
        GetType(Form1).GetMethod("NotifyIcon1_MouseClick", flagi).Invoke(f, {f.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.True(f.Visible)
        Assert.False(f.NotifyIcon1.Visible)
        f.Close()
    End Sub

    Private ReadOnly flagi As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    ''' <summary>
    ''' Builds 300 words from the 11 listed ones. Because 7 and 11 share no factor, n*7 Mod 11
    ''' visits every index: n=0 gives 0 "czytanie", n=1 gives 7 "nauce", n=2 gives 14 Mod 11 = 3
    ''' "umiejetnosc". The text is long enough to need several pages.
    ''' </summary>
    Private ReadOnly tekst As String = String.Join(" ", Enumerable.Range(0, 300).Select(Function(n) {"czytanie", "szybkie", "to", "umiejetnosc", "ktora", "mozna", "cwiczyc", "w", "nauce", "i", "pracy"}(n * 7 Mod 11)))

    ''' <summary>
    ''' Runs a test on a thread of its own, with its own Form1. Under Mono, messages of a Form1
    ''' closed on the test thread throw and close every open form, and a message box there closes
    ''' at once.
    ''' </summary>
    Private Sub NaWatku(test As Action)
        ' An exception thrown on the worker thread is kept here and thrown again on the test
        ' thread, where the test runner sees it as the failure.
        Dim blad As Exception = Nothing
        Dim watek As New Threading.Thread(Sub()
                                              Try
                                                  test()
                                              Catch ex As Exception
                                                  blad = ex
                                              End Try
                                          End Sub)
        ' WinForms and the clipboard need a single-threaded apartment. Join blocks until the test
        ' body ends.
        watek.SetApartmentState(Threading.ApartmentState.STA)
        watek.Start()
        watek.Join()
        If blad IsNot Nothing Then Throw blad
    End Sub

    ''' <summary>
    ''' Opens the column reader, centred, on the given words. Form1 is not shown: the reader reads
    ''' only its fields.
    ''' </summary>
    Private Function NowyReader(slowa As String, szerokosc As Integer, Optional wyrownanie As Integer = 0) As reader
        ' These Form1 fields are what the reader reads when it builds its layout. The words are
        ' split on single spaces, so two spaces in a row would add an empty word.
        Dim f = RaldeRaUp_asystent.My.MyProject.Forms.Form1
        f.kolumna = 0
        f.wysrodkowanie = wyrownanie
        f.readerwidth = szerokosc
        f.listaslow2.Clear()
        f.listaslow2.AddRange(slowa.Split(" "c))
        Dim r As New reader
        r.Show()
        ' Lets the reader handle its pending load and layout messages before the test reads its
        ' state.
        Application.DoEvents()
        Return r
    End Function

    ''' <summary>
    ''' Pages the reader really lays out: buduj from word 0, then from each next start, until every
    ''' word was placed (or a page places none).
    ''' </summary>
    Private Function StronyUlozone(r As reader) As Integer
        ' buduj(start) lays out one page and leaves the index of the first word not placed in
        ' licznikchwilowy. For example, with 300 words and 100 per page, the starts are 0, 100 and
        ' 200, and 300 >= 300 ends the loop at 3 pages. A page that places nothing ends the loop
        ' so it cannot run forever.
        Dim slowa As Integer = RaldeRaUp_asystent.My.MyProject.Forms.Form1.listaslow2.Count
        Dim start As Integer = 0
        Dim strony As Integer = 0
        Do
            GetType(reader).GetMethod("buduj", flagi).Invoke(r, {start})
            strony += 1
            Dim dalej As Integer = CInt(GetType(reader).GetField("licznikchwilowy", flagi).GetValue(r))
            If dalej >= slowa OrElse dalej = start Then Return strony
            start = dalej
        Loop
    End Function

    ''' <summary>
    ''' iloscstro is the reader's own page count, compared against the laid-out count.
    ''' </summary>
    Private Function Strony(r As reader) As Integer
        Return CInt(GetType(reader).GetField("iloscstro", flagi).GetValue(r))
    End Function

    <Fact>
    Public Sub ColumnReaderCountsThePagesItLaysOut()
        NaWatku(Sub()
                    Dim r = NowyReader(tekst, 700)
                    Assert.Equal(StronyUlozone(r), Strony(r))
                    Assert.Equal("1/" & Strony(r), r.Label2.Text)

                    ' One word more than the first page holds: the last word needs a page of its own.
                    Dim slowa = RaldeRaUp_asystent.My.MyProject.Forms.Form1.listaslow2
                    slowa.Clear()
                    slowa.AddRange(Enumerable.Repeat("slowo", 1000))
                    GetType(reader).GetMethod("buduj", flagi).Invoke(r, {0})
                    ' naStronie is how many words page 1 holds. Keeping naStronie+1 words leaves
                    ' exactly one for page 2: if 40 fit, 41 remain.
                    Dim naStronie As Integer = CInt(GetType(reader).GetField("licznikchwilowy", flagi).GetValue(r))
                    slowa.RemoveRange(naStronie + 1, slowa.Count - naStronie - 1)
                    Assert.Equal(2, StronyUlozone(r))
                    Assert.Equal(2, GetType(reader).GetMethod("testStron", flagi).Invoke(r, Nothing))
                    r.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub LeftGripStopsAtTheNarrowestColumnAndRecountsThePages()
        NaWatku(Sub()
                    Dim r = NowyReader(tekst, 700)
                    Dim szerokosc As Integer = r.Width
                    Dim lewy As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
                    GetType(reader).GetMethod("Label3_MouseDown", flagi).Invoke(r, {r.Label3, lewy})
                    ' Dragging the left grip to the right narrows the column, down to the widest word plus 130.
                    For n = 1 To 20
                        ' Each move reports X = 40 with the left button held, and 20 of them push
                        ' the grip far enough that the width reaches its lower limit.
                        GetType(reader).GetMethod("Label3_MouseMove", flagi).Invoke(r, {r.Label3, New MouseEventArgs(MouseButtons.Left, 0, 40, 5, 0)})
                    Next
                    Assert.Equal(CInt(GetType(reader).GetField("maxSzer", flagi).GetValue(r)) + 130, r.Width)
                    Assert.True(r.Width < szerokosc)
                    ' Pending layout messages run before the mouse-up, which recounts the pages
                    ' and resets the label to "1/n".
                    Application.DoEvents()
                    GetType(reader).GetMethod("Label3_MouseUp", flagi).Invoke(r, {r.Label3, lewy})
                    Dim ulozone As Integer = StronyUlozone(r)
                    Assert.Equal(ulozone, Strony(r))
                    Assert.Equal("1/" & ulozone, r.Label2.Text)
                    r.Close()
                End Sub)
    End Sub

    ''' <summary>
    ''' With right-aligned lines the highlighted letter is drawn over the word at the right edge,
    ''' read back from the screen.
    ''' </summary>
    <Fact>
    Public Sub HighlightedLetterSitsOnRightAlignedText()
        NaWatku(Sub()
                    Dim f = RaldeRaUp_asystent.My.MyProject.Forms.Form1
                    ' Highlighting and its colour are read from Form1. Alignment 1 in NowyReader
                    ' is the right-aligned case.
                    f.PodswietlajSlowaLiterowe = 3
                    f.PodswietlajIloscSlow = 1
                    f.kolor1wszejLitery = Color.Red
                    Dim r = NowyReader("dom", 500, 1)
                    Dim klik As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
                    ' The first Panel6 click turns highlighting on, and rysowanieLiter draws it at
                    ' once. The second click below turns it back off before the reader closes.
                    GetType(reader).GetMethod("Panel6_MouseClick", flagi).Invoke(r, {r.Panel6, klik})
                    GetType(reader).GetMethod("rysowanieLiter", flagi).Invoke(r, Nothing)
                    Dim lab As Label = r.listaLabeli(0)
                    Dim czerwone As New List(Of Integer)
                    Using bmp As New Bitmap(lab.Width, lab.Height)
                        Using g = Graphics.FromImage(bmp)
                            ' The pixels are copied from the screen, so the reader must be shown
                            ' and uncovered. Any pixel with strong red and low green and blue
                            ' counts, and its x is kept.
                            g.CopyFromScreen(lab.PointToScreen(Point.Empty), Point.Empty, lab.Size)
                        End Using
                        For x = 0 To bmp.Width - 1
                            For y = 0 To bmp.Height - 1
                                Dim c = bmp.GetPixel(x, y)
                                If c.R > 180 AndAlso c.G < 90 AndAlso c.B < 90 Then czerwone.Add(x)
                            Next
                        Next
                    End Using
                    GetType(reader).GetMethod("Panel6_MouseClick", flagi).Invoke(r, {r.Panel6, klik})
                    r.Close()
                    Assert.NotEmpty(czerwone)
                    ' Every red pixel must lie in the right half of the label, where right-aligned
                    ' text sits.
                    Assert.True(czerwone.Min() > lab.Width / 2, "red from x " & czerwone.Min() & " in a label " & lab.Width & " wide")
                End Sub)
    End Sub
End Class
