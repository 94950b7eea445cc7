Imports RaldeRaUp_asystent

''' <summary>
''' The reading assistant (part 001): its settings file and its text splitting, through Form1 and
''' its settings form as the program joins them. Runs with the test runner copied into bin, so that
''' My.Application.Info.DirectoryPath is the program's folder.
''' </summary>
Public Class AssistantTests
    Private ReadOnly plik As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "asystent.cfg")

    Private Function NowyForm1() As Form1
        Dim f = RaldeRaUp_asystent.My.MyProject.Forms.Form1
        If f.Visible Then f.Close()
        RaldeRaUp_asystent.My.MyProject.Forms.Form1 = Nothing
        f = RaldeRaUp_asystent.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SettingsAreWrittenSavedAndReset()
        Directory.CreateDirectory(Path.GetDirectoryName(plik))
        File.Delete(plik)
        Dim f = NowyForm1()
        Assert.Equal(19, File.ReadAllLines(plik).Length)
        Assert.Equal(240, f.interwal)

        f.interwal = 60000 ' the slowest the flash reader's "-" goes
        Dim u = RaldeRaUp_asystent.My.MyProject.Forms.Ustawienia
        u.Show()
        u.NumericInterwal.Value = 120
        u.CheckBoxKolumna.Checked = True
        u.ButtonZapisz.PerformClick()
        Assert.Equal("120", File.ReadAllLines(plik)(1))

        f.Close()
        f = NowyForm1()
        Assert.Equal(120, f.interwal)
        Assert.True(f.kolumnajakopierwsza)

        u = RaldeRaUp_asystent.My.MyProject.Forms.Ustawienia
        u.Show()
        u.ButtonFabryczne.PerformClick()
        Assert.Equal(240, f.interwal)
        Assert.Equal(240, u.NumericInterwal.Value)
        u.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub DamagedSettingsFileIsReplacedByDefaults()
        Directory.CreateDirectory(Path.GetDirectoryName(plik))
        File.WriteAllLines(plik, {"to nie kolor", "x"})
        Dim f = NowyForm1()
        Assert.Equal(240, f.interwal)
        Assert.Equal(19, File.ReadAllLines(plik).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub PastedTextIsSplitIntoWordListsAndOpensTheReader()
        Dim f = NowyForm1()
        f.kolumnajakopierwsza = False
        f.iloscSlow = 1
        Dim wklej = GetType(Form1).GetMethod("Wklej", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Clipboard.Clear()
        wklej.Invoke(f, Nothing)
        Assert.Empty(f.listaslow2)

        Clipboard.SetText("a to jest kot" & vbCrLf & "domowy.Koniec")
        wklej.Invoke(f, Nothing)
        Assert.Equal({"a", "to", "jest", "kot", "domowy.", "Koniec"}, f.listaslow2.ToArray())
        Assert.Equal({"a to ", "jest", "kot domowy.", "Koniec"}, f.listaslow.ToArray())
        Clipboard.SetText("domowy i")
        wklej.Invoke(f, Nothing)
        Assert.Equal({"domowy", "i "}, f.listaslow.ToArray())
        Assert.True(Application.OpenForms().OfType(Of Tahistoskop).Any)
        RaldeRaUp_asystent.My.MyProject.Forms.Tahistoskop.Close()
        f.Close()
    End Sub

    ''' <summary>
    ''' Runs on a thread of its own: under Mono, after the reader was opened and Form1 closed on a
    ''' thread, a message box on that thread closes at once.
    ''' </summary>
    <Fact>
    Public Sub StartsTheMainProgramBesideItOrOffersTheWindowThatAddsIt()
        Dim blad As Exception = Nothing
        Dim watek As New Threading.Thread(Sub()
                                              Try
                                                  StartLubAktualizacja()
                                              Catch ex As Exception
                                                  blad = ex
                                              End Try
                                          End Sub)
        watek.SetApartmentState(Threading.ApartmentState.STA)
        watek.Start()
        watek.Join()
        If blad IsNot Nothing Then Throw blad
    End Sub

    Private Sub StartLubAktualizacja()
        Dim f = NowyForm1()
        Dim menu = GetType(Form1).GetMethod("menuChoice2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RaldeRa up.exe")
        Dim pytania As Integer = 0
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
            Assert.Equal(0, pytania)
            Assert.False(Application.OpenForms().OfType(Of aktualizacja).Any)

            File.Delete(program)
            menu.Invoke(f, {New ToolStripMenuItem With {.Tag = 3}, EventArgs.Empty})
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
        t.Reorganizacja("jest kot i on")
        Dim lista = DirectCast(GetType(Tahistoskop).GetField("listaSlowDotah", flagi).GetValue(t), List(Of String))
        Assert.Equal({"jest", "kot i ", "on "}, lista.ToArray())

        t.Timer1.Interval = 1
        GetType(Tahistoskop).GetMethod("Panel3_MouseClick", flagi).Invoke(t, {t.Panel3, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.Equal("60000 SNM", t.Label2.Text)
        Assert.Equal(1, f.interwal)
        t.Dispose()
        f.interwal = 240
        f.Close()
    End Sub

    <Fact>
    Public Sub HidesToTheTrayAndComesBackOnItsIcon()
        Dim f = NowyForm1()
        Dim flagi = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(Form1).GetMethod("menuChoice2", flagi).Invoke(f, {New ToolStripMenuItem With {.Tag = 5}, EventArgs.Empty})
        Assert.False(f.Visible)
        Assert.True(f.NotifyIcon1.Visible)
        GetType(Form1).GetMethod("NotifyIcon1_MouseClick", flagi).Invoke(f, {f.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.True(f.Visible)
        Assert.False(f.NotifyIcon1.Visible)
        f.Close()
    End Sub
End Class
