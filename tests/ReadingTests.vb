Imports Main_program

''' <summary>
''' Reading: the weekly reading speed tests (Szybkosc_czytania_tydzienN, their question forms and
''' result forms), the reading room (CzytelniaForm, PDFs through the PDFBox stand-in, bookmarks),
''' and the settings editors' word list, medium texts, sentence sets and mail. The week test saves through the SQL Server
''' stand-in on 127.0.0.1:14330. Runs with the test runner in bin, so that
''' My.Application.Info.DirectoryPath is the program's folder. In the database collection, since
''' the program has one shared connection.
''' </summary>
<Collection("Baza danych")>
Public Class ReadingTests

    Private Shared ReadOnly Property Glowna As Forma_podstawowa
        Get
            Return Main_program.My.MyProject.Forms.Forma_podstawowa
        End Get
    End Property

    Private Shared ReadOnly Property Katalog As String
        Get
            Return Main_program.My.MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    ''' <summary>
    ''' Closes the message boxes the program shows (answering Yes), so that a test never waits on
    ''' one; their texts are kept in Komunikaty.
    ''' </summary>
    Private Class ZamykanieKomunikatow
        Implements IDisposable
        Public ReadOnly Komunikaty As New List(Of String)
        Private WithEvents zegar As New Timer With {.Interval = 100}

        Public Sub New()
            zegar.Start()
        End Sub

        Private Sub zegar_Tick(sender As Object, e As EventArgs) Handles zegar.Tick
            For Each okno As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If okno.GetType().Name.Contains("MessageBox") Then
                    Komunikaty.Add(String.Join(" ", okno.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                    okno.DialogResult = DialogResult.Yes
                    okno.Close()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            zegar.Stop()
            zegar.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Opens a form inside the main window, as the menus do. The main window is shown first, so
    ''' that the forms inside it are created and loaded.
    ''' </summary>
    Private Shared Sub Pokaz(okno As Form)
        If Not Glowna.Visible Then
            Glowna.Show()
            Application.DoEvents()
        End If
        okno.TopLevel = False
        Glowna.Controls.Add(okno)
        okno.Show()
    End Sub

    Private Shared Function Kontrolka(Of T As Control)(rodzic As Control, nazwa As String) As T
        Return DirectCast(rodzic.Controls.Find(nazwa, True)(0), T)
    End Function

    ''' <summary>
    ''' Words of the week text as the reading form counts them.
    ''' </summary>
    Private Shared Function SlowaTekstu(plik As String) As Integer
        Dim tekst As String = New czytelnia_Class().przygotuj_tekst(File.ReadAllText(plik, System.Text.Encoding.Default) & vbLf)
        Return Szybkosc_czytania_tydzien1.PoliczSlowa(tekst.Split(" "c).Where(Function(s) s.Length > 0).ToList())
    End Function

    ' The right and a wrong answer of each question of week 1, by check button 1 to 20.
    Private Shared ReadOnly Dobre() As String = {"RadioButton2", "RadioButton6", "RadioButton9", "RadioButton10", "RadioButton14", "RadioButton18", "RadioButton20", "RadioButton24", "RadioButton27", "RadioButton29", "RadioButton31", "RadioButton36", "RadioButton38", "RadioButton41", "RadioButton44", "RadioButton47", "RadioButton50", "RadioButton53", "RadioButton57", "RadioButton58"}
    Private Shared ReadOnly Zle() As String = {"RadioButton3", "RadioButton5", "RadioButton7", "RadioButton11", "RadioButton13", "RadioButton16", "RadioButton19", "RadioButton22", "RadioButton25", "RadioButton28", "RadioButton32", "RadioButton34", "RadioButton39", "RadioButton40", "RadioButton45", "RadioButton48", "RadioButton49", "RadioButton52", "RadioButton55", "RadioButton59"}

    <Fact>
    Public Sub AWeekTestGivesWordsPerMinuteAndComprehensionAndShowsThemNextTime()
        Using komunikaty As New ZamykanieKomunikatow
            Glowna.id_uzytkownika = New Random().Next(1000000, Integer.MaxValue)
            Glowna.data = Today
            Dim slowa As Integer = SlowaTekstu(Path.Combine(Katalog, "data", "dc", "Tydzien1.txt"))

            Dim czytanie = Main_program.My.MyProject.Forms.Szybkosc_czytania_tydzien1
            Pokaz(czytanie)
            Assert.True(czytanie.Button1.Enabled)
            Dim zewnatrz = Stopwatch.StartNew()
            czytanie.Button1.PerformClick()
            Dim wewnatrz = Stopwatch.StartNew()
            For strona As Integer = 1 To 50
                If czytanie.Button2.Text = "Koniec" Then Exit For
                czytanie.Button2.PerformClick()
            Next
            Assert.Equal("Koniec", czytanie.Button2.Text)
            Threading.Thread.Sleep(1500)
            wewnatrz.Stop()
            czytanie.Button2.PerformClick()
            zewnatrz.Stop()

            ' The clock runs from Start to the click on Koniec.
            Assert.InRange(czytanie.szybkoscczytania, CInt(Math.Floor(slowa / zewnatrz.Elapsed.TotalMinutes)), CInt(Math.Ceiling(slowa / wewnatrz.Elapsed.TotalMinutes)))

            ' Eighteen right answers of twenty: 5 points each.
            Dim pytania = Main_program.My.MyProject.Forms.szybkosc_czytania_pytania_do_tekstu_tydzien1
            Assert.True(pytania.Visible)
            For i As Integer = 0 To 19
                Kontrolka(Of RadioButton)(pytania, If(i < 2, Zle(i), Dobre(i))).Checked = True
                Kontrolka(Of Button)(pytania, "Button" & (i + 1).ToString).PerformClick()
            Next
            Assert.Equal(90, pytania.rezultat)

            Dim wynik = Main_program.My.MyProject.Forms.szybkoscczytania_tydz1_pozzro
            Assert.True(wynik.Visible)
            Assert.Same(pytania, wynik.Parent)
            Assert.Equal(czytanie.szybkoscczytania.ToString & " słów/minutę", wynik.Label3.Text)
            Assert.Equal("90 %", wynik.Label5.Text)

            Dim predkosc As Integer = czytanie.szybkoscczytania
            wynik.Button1.PerformClick()
            Assert.True(czytanie.IsDisposed)
            Assert.True(pytania.IsDisposed)
            ' The course menu shows the week's last result.
            Assert.Equal(predkosc.ToString, Main_program.My.MyProject.Forms.Menu_glowne.cwicz.Label5.Text)
            Assert.Equal("90 %", Main_program.My.MyProject.Forms.Menu_glowne.cwicz.Label20.Text)

            ' The next visit shows the saved result.
            Dim ponownie = Main_program.My.MyProject.Forms.Szybkosc_czytania_tydzien1
            Pokaz(ponownie)
            Assert.Equal(predkosc.ToString & " słów/minutę", ponownie.Label4.Text)
            Assert.Equal("90 %", ponownie.Label5.Text)
            Assert.Equal(Today.ToString("dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture), ponownie.Label3.Text)
            ponownie.Close()
            Assert.Empty(komunikaty.Komunikaty)
        End Using
    End Sub

    ''' <summary>
    ''' A two-answer question checked before either answer is picked stays open, so the quiz can
    ''' still count twenty answers.
    ''' </summary>
    <Fact>
    Public Sub ATwoAnswerQuestionCheckedWithNoAnswerStaysOpen()
        Dim pytania As New szybkosc_czytania_pytania_do_tekstu_tydzien1
        Pokaz(pytania)
        Assert.False(pytania.RadioButton5.Checked OrElse pytania.RadioButton6.Checked)
        pytania.Button2.PerformClick()
        Assert.True(pytania.GroupBox2.Enabled)
        Assert.Equal("20", pytania.Label23.Text)

        pytania.RadioButton6.Checked = True
        pytania.Button2.PerformClick()
        Assert.False(pytania.GroupBox2.Enabled)
        Assert.Equal("19", pytania.Label23.Text)
        pytania.Dispose()
    End Sub

    ''' <summary>
    ''' In the quizzes of weeks 8 and 9 a question checked before any answer is picked stays open;
    ''' once answered, it is locked.
    ''' </summary>
    <Fact>
    Public Sub AQuestionOfWeeks8And9CheckedWithNoAnswerStaysOpen()
        For Each pytania As Form In {New szybkosc_czytania_pytania_do_tekstu_tydzien8, New szybkosc_czytania_pytania_do_tekstu_tydzien9}
            Pokaz(pytania)
            ' Under Mono the radio that takes the focus on showing gets checked; no answer is picked.
            For i As Integer = 1 To 20
                For Each odpowiedz In Kontrolka(Of GroupBox)(pytania, "GroupBox" & i.ToString).Controls.OfType(Of RadioButton)()
                    odpowiedz.Checked = False
                Next
            Next
            For i As Integer = 1 To 20
                Kontrolka(Of Button)(pytania, "Button" & i.ToString).PerformClick()
                Assert.True(Kontrolka(Of GroupBox)(pytania, "GroupBox" & i.ToString).Enabled)
            Next
            Kontrolka(Of RadioButton)(pytania, "RadioButton6").Checked = True
            Kontrolka(Of Button)(pytania, "Button2").PerformClick()
            Assert.False(Kontrolka(Of GroupBox)(pytania, "GroupBox2").Enabled)
            pytania.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The week's reading, revealed tick by tick from its start button, turns its last page and
    ''' shows the closing panel; the form then closes.
    ''' </summary>
    <Fact>
    Public Sub TheWeekReadingRunsToItsClosingPanel()
        Glowna.id_uzytkownika = New Random().Next(1000000, Integer.MaxValue)
        Dim czytanka As New Tydzien1_czytanka
        Pokaz(czytanka)
        czytanka.Button1.PerformClick()
        For krok = 1 To 3000
            If czytanka.Panel3.Visible Then Exit For
            Dim zegar As String = If(czytanka.Timer3.Enabled, "Timer3_Tick", "Timer2_Tick")
            GetType(Tydzien1_czytanka).GetMethod(zegar, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(czytanka, {Nothing, EventArgs.Empty})
        Next
        Assert.True(czytanka.Panel3.Visible)
        czytanka.Close()
        Assert.True(czytanka.IsDisposed)
    End Sub

    ''' <summary>
    ''' A PDF of three pages, one line each, shows its text in the reader.
    ''' </summary>
    <Fact>
    Public Sub APdfShowsItsTextInTheReadingRoom()
        Using komunikaty As New ZamykanieKomunikatow
            Glowna.sciezkadoczytelnia = Path.Combine(Katalog, "..", "tests", "czytelnia_test.pdf")
            Dim czytnik = Main_program.My.MyProject.Forms.CzytelniaForm
            Pokaz(czytnik)
            Dim wiersze = czytnik.Panel1.Controls.Cast(Of Control)().Select(Function(c) c.Text).Where(Function(t) t <> "").ToList()
            Assert.Equal({"Ala ma kota. Strona pierwsza.", "Kot ma Ale. Strona druga.", "Koniec tekstu. Strona trzecia."}, wiersze)
            Assert.Equal("1 / 1", czytnik.Label2.Text)
            czytnik.Button6.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ABookmarkTakesTheReaderBackToItsPage()
        Using komunikaty As New ZamykanieKomunikatow
            Dim ksiazka As String = Path.Combine(Path.GetTempPath(), "czytanie_zakladka_" & Guid.NewGuid().ToString("N") & ".txt")
            File.Copy(Path.Combine(Katalog, "data", "dc", "Tydzien3.txt"), ksiazka)
            Glowna.sciezkadoczytelnia = ksiazka
            Dim czytnik = Main_program.My.MyProject.Forms.CzytelniaForm
            Pokaz(czytnik)
            Dim stron As Integer = CInt(czytnik.Label2.Text.Split("/"c)(1))
            Assert.True(stron >= 2)
            czytnik.Button2.PerformClick()
            Assert.Equal("2 / " & stron, czytnik.Label2.Text)
            czytnik.Button4.PerformClick()
            czytnik.Button6.PerformClick()

            Dim znowu = Main_program.My.MyProject.Forms.CzytelniaForm
            Pokaz(znowu)
            Assert.Equal("1 / " & stron, znowu.Label2.Text)
            Assert.Equal("str. 2", znowu.Label26.Text)
            znowu.Button5.PerformClick()
            Assert.Equal("2 / " & stron, znowu.Label2.Text)
            znowu.Button6.PerformClick()
            File.Delete(Path.Combine(Katalog, "data", "bookmark", Path.GetFileName(ksiazka) & ".cfg"))
            File.Delete(ksiazka)
        End Using
    End Sub

    ''' <summary>
    ''' A book whose cover is a greyscale JPEG shows that cover in the reading room.
    ''' </summary>
    <Fact>
    Public Sub AGreyscaleCoverIsShownInTheReadingRoom()
        Dim nazwa As String = "czytanie_" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(Katalog, "Książki", nazwa)
        Directory.CreateDirectory(folder)
        Try
            File.WriteAllText(Path.Combine(folder, nazwa & ".txt"), "Ala ma kota. Kot ma Alę.")
            File.WriteAllBytes(Path.Combine(folder, nazwa & ".jpg"), Convert.FromBase64String("/9j/4AAQSkZJRgABAQAAAQABAAD/2wBDAAMCAgICAgMCAgIDAwMDBAYEBAQEBAgGBgUGCQgKCgkICQkKDA8MCgsOCwkJDRENDg8QEBEQCgwSExIQEw8QEBD/wAALCAAIAAgBAREA/8QAFAABAAAAAAAAAAAAAAAAAAAAAf/EABcQAAMBAAAAAAAAAAAAAAAAAAAZZqP/2gAIAQEAAD8AGmUep//Z"))
            Using okno As New Form
                Dim czytelnia As New Czytelnia
                okno.Controls.Add(czytelnia)
                okno.Show()
                czytelnia.ListBox1.SelectedIndex = czytelnia.ListBox1.Items.IndexOf(nazwa)
                Assert.NotNull(czytelnia.PictureBox1.BackgroundImage)
                Assert.Equal(New Size(8, 8), czytelnia.PictureBox1.BackgroundImage.Size)
            End Using
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' A word list opened in Edytuj_slowa, extended through dodajSlowa_okno and saved, is read back
    ''' from its file with the new words, one per line.
    ''' </summary>
    <Fact>
    Public Sub AnEditedWordListIsSavedToItsFile()
        Using komunikaty As New ZamykanieKomunikatow
            Dim nazwa As String = "czytanie_" & Guid.NewGuid().ToString("N") & ".txt"
            Dim plik As String = Path.Combine(Katalog, "data", "pliki txt", "slowa", nazwa)
            File.WriteAllText(plik, "kotek" & vbCrLf & "zebra" & vbCrLf)
            Try
                Dim edytor As New Edytuj_slowa
                edytor.Show()
                edytor.ListBox1.SelectedIndex = edytor.ListBox1.Items.IndexOf(nazwa)
                Assert.Equal("2 słów", edytor.Label1.Text)
                Assert.Equal(5, edytor.literowe)

                Dim dodawanie As New dodajSlowa_okno
                dodawanie.listaposiadanychslowa = New List(Of String) From {"kotek", "zebra"}
                edytor.odswiezkarte(dodajSlowa_okno.NoweSlowa("Krowa i kotek, nowak.", edytor.literowe, dodawanie.listaposiadanychslowa))
                edytor.Button7.PerformClick()

                Assert.Equal({"kotek", "zebra", "krowa", "nowak"}, File.ReadAllLines(plik).Where(Function(l) l <> ""))
                Assert.Single(komunikaty.Komunikaty)
                edytor.Dispose()
            Finally
                File.Delete(plik)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AMessageLandsInThePickupFolder()
        Dim przed As New HashSet(Of String)
        If Directory.Exists(Poczt_wyslijmaila.KatalogPoczty()) Then przed.UnionWith(Directory.GetFiles(Poczt_wyslijmaila.KatalogPoczty()))
        Poczt_wyslijmaila.Wyslij("jan.kowalski@example.com", "Pytanie o kurs", "Dzień dobry.")
        Dim nowe = Directory.GetFiles(Poczt_wyslijmaila.KatalogPoczty(), "*.eml").Where(Function(p) Not przed.Contains(p)).ToList()
        Assert.Single(nowe)
        Dim tresc As String = File.ReadAllText(nowe(0))
        Assert.Contains("To: " & Main_program.My.MySettings.Default.PocztaAdresat, tresc)
        Assert.Contains("From: jan.kowalski@example.com", tresc)
        File.Delete(nowe(0))

        Assert.Throws(Of FormatException)(Sub() Poczt_wyslijmaila.Wyslij("nie adres", "x", "y"))
    End Sub

    ''' <summary>
    ''' A text of SzTe.txt changed in TekstySrednieEdytuj and saved with "Zapisz Tekst" is in the file.
    ''' </summary>
    <Fact>
    Public Sub AnEditedMediumTextIsSavedToItsFile()
        Dim plik As String = Path.Combine(Katalog, "data", "pliki txt", "tekst_sredni", "SzTe.txt")
        Dim dawny As Byte() = File.ReadAllBytes(plik)
        Try
            Dim edytor As New TekstySrednieEdytuj
            edytor.Show()
            edytor.ListBox1.SelectedIndex = 0
            edytor.RichTextBox1.Text = "Zmieniony tekst o jeziorze."
            edytor.Button2.PerformClick()
            Dim zapisany As String = File.ReadAllText(plik)
            Assert.Contains("Zmieniony tekst o jeziorze.", zapisany)
            ' Saving again, with nothing changed, leaves the file as it was.
            edytor.Button2.PerformClick()
            Assert.Equal(zapisany, File.ReadAllText(plik))
        Finally
            File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    ''' <summary>
    ''' Two clicks on "Dodaj nowy tekst" before saving add one entry for the new text, not two.
    ''' </summary>
    <Fact>
    Public Sub TwoClicksOnAddNewTextAddOneEntry()
        Dim edytor As New TekstySrednieEdytuj
        edytor.Show()
        edytor.Button1.PerformClick()
        edytor.Button1.PerformClick()
        Assert.Equal(edytor.listaTekstow.Count + 1, edytor.ListBox1.Items.Count)
    End Sub

    ''' <summary>
    ''' dodajedytujzdania counts a sentence set's sentences as it splits them: one a line.
    ''' </summary>
    <Fact>
    Public Sub TheSentenceCountIsOneALine()
        Dim nazwa As String = "czytanie_" & Guid.NewGuid().ToString("N") & ".txt"
        Dim plik As String = Path.Combine(Katalog, "data", "pliki txt", "zestawy_zdan", nazwa)
        File.WriteAllText(plik, "Ala ma kota." & vbCrLf & "Kot ma Alę." & vbCrLf)
        Try
            Dim edytor As New dodajedytujzdania
            edytor.Show()
            edytor.ListBox1.SelectedIndex = edytor.ListBox1.Items.IndexOf(nazwa)
            Assert.Equal("2 zdań", edytor.Label1.Text)
        Finally
            File.Delete(plik)
        End Try
    End Sub
End Class
