Imports System.Reflection
Imports Main_program

''' <summary>
''' The program's shell: signing in through Forma_logowania and the music player's playlist
''' through Forma_podstawowa and Player_men (on the WMPLib stand-in). The login tests that create a
''' user need the SQL Server stand-in on 127.0.0.1:14330.
''' </summary>
Public Class ShellTests

    Private Shared ReadOnly Property Glowna As Forma_podstawowa
        Get
            Return Main_program.My.MyProject.Forms.Forma_podstawowa
        End Get
    End Property

    <Fact>
    Public Sub EmptyNameIsRefused()
        Dim logowanie As New Forma_logowania
        Glowna.user = "przed"
        Dim blad As String = logowanie.UtworzUzytkownika("   ")
        Assert.NotEqual("", blad)
        Assert.Equal("przed", Glowna.user)
    End Sub

    <Fact>
    Public Sub CreatingAUserSignsThemIn()
        Dim logowanie As New Forma_logowania
        Dim nazwa As String = "Test" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.Equal("", logowanie.UtworzUzytkownika(" " & nazwa & " "))
        Assert.Equal(nazwa, Glowna.user)
        Assert.True(Glowna.NowyUzytkownik)
        Assert.True(Glowna.id_uzytkownika > 0)

        ' The new user is listed, and picking them signs them in as a returning user.
        Dim idNowego As Integer = Glowna.id_uzytkownika
        logowanie.WczytajUzytkownikow()
        Dim wiersz As Integer = logowanie.ListBox1.Items.IndexOf(nazwa)
        Assert.True(wiersz >= 0)
        logowanie.Zaloguj(wiersz)
        Assert.Equal(idNowego, Glowna.id_uzytkownika)
        Assert.False(Glowna.NowyUzytkownik)

        ' The same name again is refused.
        Assert.NotEqual("", logowanie.UtworzUzytkownika(nazwa))
    End Sub

    Private Shared ReadOnly Klik As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)

    ''' <summary>
    ''' Each item of the main menu shows its section over the menu, and the section's back label
    ''' brings the menu to the front again.
    ''' </summary>
    <Fact>
    Public Sub MainMenuReachesEachSectionAndComesBack()
        Assert.Equal("", New Forma_logowania().UtworzUzytkownika("Menu" & Guid.NewGuid().ToString("N").Substring(0, 8)))
        Dim menu As Menu_glowne = Main_program.My.MyProject.Forms.Menu_glowne
        menu.Show()
        For Each pozycja In {("Label1", GetType(cwicz), "Label43"), ("Label2", GetType(PracaZTekstem), "Label7"),
                             ("Label3", GetType(Techniki_pamieciowe2), "Label7"), ("Label4", GetType(Trening_mentalny_2), "Label7"),
                             ("Label5", GetType(Czytelnia), "Label7"), ("Label6", GetType(Panel), "Label14"),
                             ("Label7", GetType(Ustawienia), "Label43")}
            Klik.Invoke(menu.Panel1.Controls(pozycja.Item1), {EventArgs.Empty})
            Dim sekcja As Control = menu.Panel2.Controls(0)
            Assert.IsType(pozycja.Item2, sekcja)
            Assert.Same(menu.Panel2, menu.Controls(0))
            Klik.Invoke(sekcja.Controls.Find(pozycja.Item3, True)(0), {EventArgs.Empty})
            Assert.Same(menu.Panel1, menu.Controls(0))
        Next
    End Sub

    ''' <summary>
    ''' The help page that the main menu points to is in data\pomoc; the menu's help and chat open
    ''' their forms in front in the main window (their browser control is whatever Mono gives).
    ''' </summary>
    <Fact>
    Public Sub HelpAndChatOpenInTheMainWindow()
        Dim menu As Menu_glowne = Main_program.My.MyProject.Forms.Menu_glowne
        Klik.Invoke(menu.Label8, {EventArgs.Empty})
        Assert.True(File.Exists(Path.Combine(Main_program.My.MyProject.Application.Info.DirectoryPath, "data", "pomoc", "kurs-szybkiego-czytania.html")))
        Assert.Same(Main_program.My.MyProject.Forms.Pomoc_strona, Glowna.Controls(0))
        Klik.Invoke(menu.Label9, {EventArgs.Empty})
        Assert.Same(Main_program.My.MyProject.Forms.Chat_form, Glowna.Controls(0))
    End Sub

    ''' <summary>
    ''' The update check reads the newest version from the address of the setting
    ''' AdresAktualizacji, here a listener on this machine, and announces a newer one.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckAnnouncesANewerVersionFromItsAddress()
        Dim serwer As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        serwer.Start()
        Dim odpowiedz = Threading.Tasks.Task.Run(Sub()
                                                     Using klient = serwer.AcceptTcpClient(), strumien = klient.GetStream()
                                                         Dim zapytanie(4095) As Byte
                                                         strumien.Read(zapytanie, 0, zapytanie.Length)
                                                         Dim tresc = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: 10" & vbCrLf & vbCrLf & "99.0.0.0" & vbCrLf)
                                                         strumien.Write(tresc, 0, tresc.Length)
                                                     End Using
                                                 End Sub)
        Main_program.My.MySettings.Default("AdresAktualizacji") = "http://127.0.0.1:" & CType(serwer.LocalEndpoint, Net.IPEndPoint).Port & "/wersja.txt"
        Dim tytuly As New List(Of String)
        Dim zegar As New Timer With {.Interval = 100}
        AddHandler zegar.Tick, Sub()
                                   For Each okno In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       tytuly.Add(okno.Text)
                                       okno.Close()
                                   Next
                               End Sub
        zegar.Start()
        Try
            Web_update.Main()
        Finally
            zegar.Dispose()
            serwer.Stop()
            Main_program.My.MySettings.Default("AdresAktualizacji") = ""
        End Try
        Assert.True(odpowiedz.Wait(5000))
        Assert.Equal({"Aktualizacja"}, tytuly)
    End Sub

    ''' <summary>
    ''' Forma_podstawowa's Load reads data\mp3 beside the program into the player's lists; play,
    ''' next and a row of ListView1 change the current item, and Download_MP3 adds a file.
    ''' </summary>
    <Fact>
    Public Sub PlayerPlaysNextAndPicksFromTheList()
        Dim katalog As String = Path.Combine(Main_program.My.MyProject.Application.Info.DirectoryPath, "data", "mp3")
        Directory.CreateDirectory(katalog)
        For Each nazwa As String In {"shell_a.mp3", "shell_b.mp3", "shell_c.mp3"}
            File.WriteAllText(Path.Combine(katalog, nazwa), "")
        Next
        Dim dodawany As String = Path.Combine(Path.GetTempPath(), "shell_d.MP3")
        File.WriteAllText(dodawany, "")
        File.Delete(Path.Combine(katalog, "shell_d.mp3"))
        Try
            Glowna.Show()
            Application.DoEvents()
            Dim odtwarzacz As Player_men = Glowna.player_men
            Dim ile As Integer = Glowna.urls.Count
            Assert.True(ile >= 3)
            Assert.Equal(ile, odtwarzacz.ListView1.Items.Count)
            Assert.Equal(ile, Glowna.Player.currentPlaylist.count)

            odtwarzacz.Graj()
            Dim pierwszy As WMPLib.IWMPMedia = Glowna.Player.currentMedia
            odtwarzacz.Nastepny()
            Assert.NotSame(pierwszy, Glowna.Player.currentMedia)

            ' Rows follow the folder order, the playlist is shuffled: the row's own file plays.
            Dim wiersz As Integer = Glowna.urls.FindIndex(Function(u) u.EndsWith("shell_b.mp3"))
            odtwarzacz.GrajUtwor(wiersz)
            Assert.Equal(Glowna.urls(wiersz), Glowna.Player.currentMedia.sourceURL)

            odtwarzacz.Zatrzymaj()
            Assert.True(odtwarzacz.playstart)

            ' An added file is copied with a lower-case .mp3 and listed once.
            Dim okno As New Download_MP3
            Assert.Equal(1, okno.DodajPliki({dodawany}))
            Assert.Equal(0, okno.DodajPliki({dodawany}))
            Assert.True(File.Exists(Path.Combine(katalog, "shell_d.mp3")))
            Assert.Equal(ile + 1, odtwarzacz.ListView1.Items.Count)
            Assert.Equal(ile + 1, Glowna.Player.currentPlaylist.count)
        Finally
            For Each nazwa As String In {"shell_a.mp3", "shell_b.mp3", "shell_c.mp3", "shell_d.mp3"}
                File.Delete(Path.Combine(katalog, nazwa))
            Next
            File.Delete(dodawany)
        End Try
    End Sub
End Class
