' Main MDI container window: at load it reads or creates two settings files, builds a shuffled
' playlist from the mp3 folder, attaches the hidden player panel and opens the login form as a
' child. Settings land in public fields that other forms read, and the flags maximum and
' MaximizeBox decide how key presses and size changes switch between windowed and borderless full
' screen. SizeChanged keeps the open child form centred and the player panel parked above the top
' edge, remembering the last size in LastSize for the next comparison and for blokada. A chain of
' eight one-shot timers plays lokalizacjadzwieku repeatedly while blokuj stays True.
Imports System.Windows.Forms.Form
Imports System.Windows.Forms
Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports WMPLib
Imports System.Net
Imports System.Runtime.InteropServices

Public Class Forma_podstawowa

    ''' <summary>
    ''' Win32 index for a window's extended style bits, used with GetWindowLong and SetWindowLong
    ''' below.
    ''' </summary>
    Const GWL_EXSTYLE = -20
    ''' <summary>
    ''' Extended style bit that draws the sunken 3D border; the MDI client has it cleared so
    ''' children sit on a flat black background.
    ''' </summary>
    Const WS_EX_CLIENTEDGE = &H200
    <DllImport("User32.Dll", EntryPoint:="SetWindowLong", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    <DllImport("User32.Dll", EntryPoint:="GetWindowLong", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Defaults for the second and third lines of ustawienia.cfg, kept when the file is missing or
    ''' unreadable.
    ''' </summary>
    Public DlugoscSekwencjiRytmu As Integer = 3
    Public MaksymalnyOdstep As Integer = 800
    Public user As String
    Public punkty As Integer
    Public id_uzytkownika As Integer
    Public sciezkadoczytelnia As String
    Public data As Date
    Public osInfo As OperatingSystem = Environment.OSVersion
    Public NowyUzytkownik As Boolean = False
    Public wiadomosc As Boolean = False
    Public GrajNaStarcie As Boolean
    Public formaOkienkowa As Boolean
    Public newPlayList As IWMPPlaylist
    Public szufPlayList As IWMPPlaylist
    Public glosnosc As Integer
    ''' <summary>
    ''' Panel that slides in from above: it is parked at y = -300 (off screen) and shown at y = -2
    ''' by F1.
    ''' </summary>
    Public player_men As New Player_men
    ''' <summary>
    ''' Filled in the same loop as player_men.ListView1, so index n of this list is the full path of
    ''' list view item n.
    ''' </summary>
    Public urls As New List(Of String)
    Public Player As New WMPLib.WindowsMediaPlayer
    Public Player2 As New WMPLib.WindowsMediaPlayer
    ''' <summary>
    ''' Captured from the form's size at construction and updated at the end of every SizeChanged,
    ''' so each event compares against the previous size.
    ''' </summary>
    Dim LastSize As Size = Size
    Dim resizerHelper As Resizer = New Resizer()
    Public maximum As Boolean
    Public lokalizacjadzwieku As String
    Public blokuj As Boolean = False         'z powodu ze dzwiek glownych przyciskow nie moze byc przerywany innym

    ''' <summary>
    ''' Load order matters: settings are read first because formaOkienkowa decides whether Okno is
    ''' hooked to Shown, and the playlists must exist before player_men is configured and the login
    ''' child is opened.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ustawienia.cfg holds three lines: window mode, rhythm sequence length and maximum gap,
        ' each converted implicitly from the text LineInput returns.
        If File.Exists(My.Application.Info.DirectoryPath & "\data\ustawienia.cfg") Then
            Dim FreeFileNumber As Integer
            FreeFileNumber = FreeFile()
            FileOpen(FreeFileNumber, My.Application.Info.DirectoryPath & "\data\ustawienia.cfg", OpenMode.Input)
            Dim error_bit As Boolean = False              'tu będzie błąd sygnalizowany
            ' Each pass reads one three-line group. A missing line or text that will not convert
            ' throws, which restores all three defaults and marks the file for rewriting.
            While Not EOF(FreeFileNumber)
                Try
                    formaOkienkowa = LineInput(FreeFileNumber)
                    DlugoscSekwencjiRytmu = LineInput(FreeFileNumber)
                    MaksymalnyOdstep = LineInput(FreeFileNumber)
                Catch ex As Exception
                    formaOkienkowa = True
                    DlugoscSekwencjiRytmu = 3
                    MaksymalnyOdstep = 800
                    error_bit = True
                End Try
            End While
            FileClose(FreeFileNumber)

            ' WriteAllText with an empty string truncates the file first, so the appending
            ' StreamWriter leaves exactly the three default lines.
            If error_bit = True Then
                Dim Sciezka As String = My.Application.Info.DirectoryPath & "\data\"
                Dim Nazwa As String = "ustawienia.cfg"
                File.WriteAllText(Sciezka & Nazwa, "")
                If Not File.Exists(Sciezka & Nazwa) = True Then
                    File.Create(Sciezka & Nazwa).Dispose()
                End If
                Dim ms As StreamWriter = New StreamWriter(Sciezka & Nazwa, True)
                ms.WriteLine(True)
                ms.WriteLine(3)
                ms.WriteLine(800)
                ms.Close()
            End If
        Else
            ' No settings file yet: an empty one is created and the defaults are written, giving a
            ' windowed form on the first run.
            Dim Sciezka As String = My.Application.Info.DirectoryPath & "\data\"
            Dim Nazwa As String = "ustawienia.cfg"
            If Not File.Exists(Sciezka & Nazwa) = True Then
                File.Create(Sciezka & Nazwa).Dispose()
            End If
            Dim ms As StreamWriter = New StreamWriter(Sciezka & Nazwa, True)
            ms.WriteLine(True)
            ms.WriteLine(3)
            ms.WriteLine(800)
            ms.Close()

            formaOkienkowa = True
            DlugoscSekwencjiRytmu = 3
            MaksymalnyOdstep = 800
        End If

        If formaOkienkowa = False Then
            ' Once shown: under Mono a state set in Load leaves the MDI area unpainted.
            AddHandler Me.Shown, Sub() Okno()
        Else
            maximum = False
        End If

        ' Strips the sunken edge from the MDI client and paints it black. Widening it by one pixel
        ' makes it lay out and redraw with the changed style. Only the first MdiClient found is
        ' touched.
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is MdiClient Then
                ctl.BackColor = Color.Black
                ' OR use the parent form's BackColor
                Dim formStyle As Integer = GetWindowLong(ctl.Handle, GWL_EXSTYLE)
                formStyle = formStyle And (Not WS_EX_CLIENTEDGE)
                SetWindowLong(ctl.Handle, GWL_EXSTYLE, formStyle)

                ctl.Width = ctl.Width + 1
                Exit For
            End If
        Next

        data = Today.Date

        ' wykrywanie która wersja
        Select Case osInfo.Version.Major
            Case 5
                WindowsXP = True
                Menu_glowne.imActive = True
            Case 6
                WindowsXP = False
                Menu_glowne.imActive = False
            Case Else
                WindowsXP = False
                Menu_glowne.imActive = False
        End Select


        Dim currentfiles As String = ""
        Dim d As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\mp3")
        Dim files() As FileInfo = d.GetFiles("*.*")
        newPlayList = Player.playlistCollection.newPlaylist("soundsToPlay")
        szufPlayList = Player.playlistCollection.newPlaylist("Play_randomize")
        Dim ListaTestowa As IWMPPlaylist = Player.playlistCollection.newPlaylist("ListaTestowa")
        Dim plik As System.IO.FileInfo
        ' Only files whose extension is exactly ".mp3" are taken; the comparison is
        ' case-sensitive, so ".MP3" is skipped.
        For Each plik In files
            If plik.Extension = ".mp3" Then
                urls.Add(plik.FullName)
                player_men.ListView1.Items.Add(plik.Name)
                newPlayList.appendItem(Player.newMedia(plik.FullName))
                ListaTestowa.appendItem(Player.newMedia(plik.FullName))
            End If
        Next

        ' Shuffle without repeats: on each pass ListaTestowa holds i + 1 items and a = Rnd() * i,
        ' rounded to an Integer, falls in 0..i, so the index is always valid. Example with three
        ' files: i = 2, Rnd 0.7 gives 1.4, rounded to 1, so the middle item moves; i = 1 then
        ' picks from the two left, and i = 0 takes the last one.
        Dim il As Integer = newPlayList.count
        For i As Integer = il - 1 To 0 Step -1
            Dim a As Integer = Rnd() * i
            Dim item As IWMPMedia = ListaTestowa(a)
            szufPlayList.appendItem(item)
            ListaTestowa.removeItem(item)
        Next

        ' Assigning the playlist can start playback, so stop follows at once; a broken player
        ' component is reported in a message box and loading goes on.
        Try
            Player.currentPlaylist = szufPlayList
            Player.controls.stop()
        Catch Ex As Exception
            MsgBox("Twój Windows Media Player jest uszkodzony!! " & Ex.ToString)
        End Try

        ' mp3.cfg holds two lines: whether music plays at start and the volume. A bad read falls
        ' back to True and 100 but does not rewrite the file.
        If File.Exists(My.Application.Info.DirectoryPath & "\data\mp3.cfg") Then
            Dim FreeFileNumber As Integer
            FreeFileNumber = FreeFile()
            FileOpen(FreeFileNumber, My.Application.Info.DirectoryPath & "\data\mp3.cfg", OpenMode.Input)
            While Not EOF(FreeFileNumber)
                Try
                    GrajNaStarcie = LineInput(FreeFileNumber)
                    glosnosc = LineInput(FreeFileNumber)
                Catch ex As Exception
                    GrajNaStarcie = True
                    glosnosc = 100
                End Try
            End While
            FileClose(FreeFileNumber)
        Else
            Dim Sciezka As String = My.Application.Info.DirectoryPath & "\data\"
            Dim Nazwa As String = "mp3.cfg"
            If Not File.Exists(Sciezka & Nazwa) = True Then
                File.Create(Sciezka & Nazwa).Dispose()
            End If
            Dim ms As New StreamWriter(Sciezka & Nazwa, True)
            ms.WriteLine(True)
            ms.WriteLine(100)
            ms.Close()

            GrajNaStarcie = True
            glosnosc = 100
        End If

        Me.Controls.Add(player_men)
        player_men.TrackBar1.Value = glosnosc
        ' When autoplay is off the panel shows the other button image and playstart is set,
        ' leaving music stopped until the user starts it.
        If GrajNaStarcie = False Then
            player_men.Panel2.BackgroundImage = My.Resources.player_3
            player_men.playstart = True
        End If
        player_men.BringToFront()
        ' Centred horizontally and 300 pixels above the top edge, so it stays hidden until F1
        ' moves it down. DoEvents lets pending layout and paint messages run before the inner
        ' panel is shown.
        player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
        Application.DoEvents()

        player_men.TableLayoutPanel3.Visible = True

        If CheckForInternetConnection() = True Then
            Web_update.Main()
        End If

        Forma_logowania.MdiParent = Me
        Forma_logowania.Show()
    End Sub

    ''' <summary>
    ''' Any failure to open a stream to a well-known public web site, such as no network, a DNS
    ''' error or a timeout, is caught and reported as False. Reaching the site only proves that a
    ''' connection exists.
    ''' </summary>
    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client = New WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function


    Public Sub DodajMP3()
        Download_MP3.Show()
        Download_MP3.MdiParent = Me
    End Sub

    ''' <summary>
    ''' F1 toggles the player panel between y = -2 (visible, brought to front) and y = -300
    ''' (hidden). On hiding, it moves to z-order index 0 when the form holds at most two controls
    ''' and to index 1 otherwise, so the control already on top stays there.
    ''' </summary>
    Private Sub Forma_podstawowa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Dim l As Integer = Me.Controls.Count

        If e.KeyCode = Keys.F1 Then
            If l <= 2 Then
                If player_men.boolWysuniety = False Then
                    player_men.boolWysuniety = True
                    player_men.Location = New Point(player_men.Location.X, -2)
                    player_men.BringToFront()
                Else
                    player_men.boolWysuniety = False
                    Me.Controls.SetChildIndex(player_men, 0)
                    player_men.Location = New Point(player_men.Location.X, -300)
                End If
            Else
                If player_men.boolWysuniety = False Then
                    player_men.boolWysuniety = True
                    player_men.Location = New Point(player_men.Location.X, -2)
                    player_men.BringToFront()
                Else
                    player_men.boolWysuniety = False
                    Me.Controls.SetChildIndex(player_men, 1)
                    player_men.Location = New Point(player_men.Location.X, -300)
                End If

            End If
        ElseIf e.Modifiers = Keys.Alt Then
            ' Alt+Enter leaves full screen through Okno. Otherwise it maximizes and goes
            ' borderless, unless blokada has cleared MaximizeBox during an exercise.
            If e.KeyCode = Keys.Enter Then
                ' Mono reports a maximized window as Normal; the borderless style marks full screen too.
                If Me.WindowState = FormWindowState.Maximized OrElse Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None Then
                    Okno()
                Else
                    If Me.MaximizeBox = False Then
                        MsgBox("Musisz wrócić do głównego menu, aby wypełnić okno.")
                    Else
                        Me.WindowState = FormWindowState.Maximized
                        For Each ctl As Control In Me.Controls
                            If TypeOf ctl Is MdiClient Then
                                ctl.BackColor = Color.Black
                                ' OR use the parent form's BackColor
                                Dim formStyle As Integer = GetWindowLong(ctl.Handle, GWL_EXSTYLE)
                                formStyle = formStyle And (Not WS_EX_CLIENTEDGE)
                                SetWindowLong(ctl.Handle, GWL_EXSTYLE, formStyle)

                                ctl.Width = ctl.Width + 1
                                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns to a normal, sizable window centred on the primary screen. Any axis where the form
    ''' is at least as large as the screen is pinned to 0 instead. Example: a 1920x1080 screen and a
    ''' 1000x600 form give the location (460, 240). maximum is cleared while the state changes and
    ''' set again at the end. The Nothing return value carries no meaning.
    ''' </summary>
    Public Function Okno()
        maximum = False
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        If Screen.PrimaryScreen.Bounds.Width <= Me.Width And Screen.PrimaryScreen.Bounds.Height <= Me.Height Then
            Me.Location = New Point(0, 0)
        ElseIf Screen.PrimaryScreen.Bounds.Width <= Me.Width And Screen.PrimaryScreen.Bounds.Height > Me.Height Then
            Me.Location = New Point(0, (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2)
        ElseIf Screen.PrimaryScreen.Bounds.Width > Me.Width And Screen.PrimaryScreen.Bounds.Height <= Me.Height Then
            Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2, 0)
        Else
            Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2, (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2)
        End If
        ' Okno resets the player panel to 800x297 and hides it again, the same as SizeChanged
        ' does.
        player_men.Size = New Size(800, 297)
        player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)

        maximum = True
        Return Nothing
    End Function

    ''' <summary>
    ''' Any change in width or height re-centres whichever child is open (Menu_glowne first, else
    ''' Forma_logowania) and puts the player panel back at 800x297, hidden. Each branch repeats the
    ''' same assignments once for every control on the form.
    ''' </summary>
    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Me.Size.Width > LastSize.Width Then
            For Each ctl As Control In Me.Controls
                If Application.OpenForms.OfType(Of Menu_glowne).Any Then
                    Menu_glowne.Location = New Point((Me.Width - Menu_glowne.Width) / 2, (Me.Height - Menu_glowne.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                ElseIf Application.OpenForms.OfType(Of Forma_logowania).Any Then
                    Forma_logowania.Location = New Point((Me.Width - Forma_logowania.Width) / 2, (Me.Height - Forma_logowania.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                End If
            Next
        End If
        If Me.Size.Width < LastSize.Width Then
            For Each ctl As Control In Me.Controls
                If Application.OpenForms.OfType(Of Menu_glowne).Any Then
                    Menu_glowne.Location = New Point((Me.Width - Menu_glowne.Width) / 2, (Me.Height - Menu_glowne.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                ElseIf Application.OpenForms.OfType(Of Forma_logowania).Any Then
                    Forma_logowania.Location = New Point((Me.Width - Forma_logowania.Width) / 2, (Me.Height - Forma_logowania.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                End If
            Next
        End If
        If Me.Size.Height > LastSize.Height Then
            For Each ctl As Control In Me.Controls
                If Application.OpenForms.OfType(Of Menu_glowne).Any Then
                    Menu_glowne.Location = New Point((Me.Width - Menu_glowne.Width) / 2, (Me.Height - Menu_glowne.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                ElseIf Application.OpenForms.OfType(Of Forma_logowania).Any Then
                    Forma_logowania.Location = New Point((Me.Width - Forma_logowania.Width) / 2, (Me.Height - Forma_logowania.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                End If
            Next
        End If
        If Me.Size.Height < LastSize.Height Then
            For Each ctl As Control In Me.Controls
                If Application.OpenForms.OfType(Of Menu_glowne).Any Then
                    Menu_glowne.Location = New Point((Me.Width - Menu_glowne.Width) / 2, (Me.Height - Menu_glowne.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                ElseIf Application.OpenForms.OfType(Of Forma_logowania).Any Then
                    Forma_logowania.Location = New Point((Me.Width - Forma_logowania.Width) / 2, (Me.Height - Forma_logowania.Height) / 2)
                    player_men.Size = New Size(800, 297)
                    player_men.Location = New Point((Me.Width - player_men.Width) / 2, -300)
                End If
            Next
        End If

        ' Once the window is maximized while maximum is set, the MDI client gets the same flat
        ' styling and the form loses its border, giving full screen.
        If maximum = True Then
            If Me.WindowState = FormWindowState.Maximized Then
                For Each ctl As Control In Me.Controls
                    If TypeOf ctl Is MdiClient Then
                        ctl.BackColor = Color.Black
                        Dim formStyle As Integer = GetWindowLong(ctl.Handle, GWL_EXSTYLE)
                        formStyle = formStyle And (Not WS_EX_CLIENTEDGE)
                        SetWindowLong(ctl.Handle, GWL_EXSTYLE, formStyle)
                        ctl.Width = ctl.Width + 1
                        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                        Exit For
                    End If
                Next
            End If
        End If

        ' LastSize must be updated last so the comparisons above see the previous size; blokada
        ' also pins the form to this value.
        maximum = True
        LastSize = Size

    End Sub

    ''' <summary>
    ''' Locks the window at its current size. The cleared MaximizeBox is the lock flag that
    ''' ResizeBegin and Alt+Enter check.
    ''' </summary>
    Public Sub blokada()
        Me.MinimumSize = LastSize
        Me.MaximumSize = LastSize
        Me.MaximizeBox = False

    End Sub

    ''' <summary>
    ''' Undoes blokada: the minimum becomes 1000x600, and a MaximumSize of 0x0 means no upper limit
    ''' in Windows Forms.
    ''' </summary>
    Public Sub odblokuj()
        Me.MinimumSize = New Size(1000, 600)
        Me.MaximizeBox = True
        Me.MaximumSize = New Size(0, 0)
    End Sub

    ''' <summary>
    ''' Only warns the user; the fixed MinimumSize and MaximumSize set by blokada are what keep the
    ''' size from changing.
    ''' </summary>
    Private Sub Forma_podstawowa_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        If Me.MaximizeBox = False Then
            MessageBox.Show("Zmiana rozmiaru głównego okna została zablokowana na czas ćwiczenia. Wróć do głównego menu, aby móc zmienić jego wielkość.", "Uwaga!", MessageBoxButtons.OK)
        End If

    End Sub

    ''' <summary>
    ''' Same borderless full screen switch as the Alt+Enter branch, without checking whether
    ''' resizing is locked.
    ''' </summary>
    Public Sub full_window()
        WindowState = FormWindowState.Maximized

        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is MdiClient Then
                ctl.BackColor = Color.Black
                ' OR use the parent form's BackColor
                Dim formStyle As Integer = GetWindowLong(ctl.Handle, GWL_EXSTYLE)
                formStyle = formStyle And (Not WS_EX_CLIENTEDGE)
                SetWindowLong(ctl.Handle, GWL_EXSTYLE, formStyle)

                ctl.Width = ctl.Width + 1
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Exit For
            End If
        Next
    End Sub

    Private Sub Forma_podstawowa_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing


    End Sub

    ''' <summary>
    ''' Each timer stops itself before playing, so it fires once per pass and the next timer is
    ''' started only after the sound ends. Because WaitToComplete blocks this thread, the gap
    ''' between sounds is the timer interval plus the sound's length.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        ' Clearing blokuj ends the chain at the next check; the sequence then stops after the
        ' sound that is playing.
        If blokuj = True Then
            Timer2.Start()
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        If blokuj = True Then
            Timer3.Start()
        End If
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        ' With a sequence length of 3 the cycle is Timer1, Timer2, Timer3 and back to Timer1,
        ' skipping the blokuj check here; that check happens in Timer1 before Timer2 starts.
        If DlugoscSekwencjiRytmu = 3 Then
            Timer1.Start()
        Else
            If blokuj = True Then
                Timer4.Start()
            End If

        End If
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        ' Timers 4 to 7 only test for a length of 3, so any other length runs through all eight
        ' timers, eight sounds per cycle.
        If DlugoscSekwencjiRytmu = 3 Then
            Timer1.Start()
        Else
            If blokuj = True Then
                Timer5.Start()
            End If
        End If
    End Sub

    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        If DlugoscSekwencjiRytmu = 3 Then
            Timer1.Start()
        Else
            If blokuj = True Then
                Timer6.Start()
            End If
        End If
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Timer6.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        If DlugoscSekwencjiRytmu = 3 Then
            Timer1.Start()
        Else
            If blokuj = True Then
                Timer7.Start()
            End If
        End If
    End Sub

    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Timer7.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        If DlugoscSekwencjiRytmu = 3 Then
            Timer1.Start()
        Else
            If blokuj = True Then
                Timer8.Start()
            End If
        End If
    End Sub

    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Timer8.Stop()

        My.Computer.Audio.Play(lokalizacjadzwieku, AudioPlayMode.WaitToComplete)
        ' End of the long cycle: Timer1 starts again only while blokuj is still True.
        If blokuj = True Then
            Timer1.Start()
        End If
    End Sub

    End Class
