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
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Glowna.Player.playState)
            Dim pierwszy As WMPLib.IWMPMedia = Glowna.Player.currentMedia
            odtwarzacz.Nastepny()
            Assert.NotSame(pierwszy, Glowna.Player.currentMedia)

            ' Rows follow the folder order, the playlist is shuffled: the row's own file plays.
            Dim wiersz As Integer = Glowna.urls.FindIndex(Function(u) u.EndsWith("shell_b.mp3"))
            odtwarzacz.GrajUtwor(wiersz)
            Assert.Equal(Glowna.urls(wiersz), Glowna.Player.currentMedia.sourceURL)

            odtwarzacz.Zatrzymaj()
            Assert.True(odtwarzacz.playstart)
            Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Glowna.Player.playState)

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
