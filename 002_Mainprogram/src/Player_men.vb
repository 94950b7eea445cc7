Imports System.IO

''' <summary>
''' The music player that F1 slides down over the main window. It works on Forma_podstawowa's
''' Player, whose current playlist is the shuffled szufPlayList, while ListView1 and urls keep the
''' folder order. playstart is True while the player is stopped, so the next click on Panel2
''' starts it; Panel2 then shows player_3 (play), and two bars (pause) while the music plays.
''' </summary>
Public Class Player_men
    Public boolWysuniety As Boolean = False
    Public playstart As Boolean = False

    Private Sub Player_men_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Forma_podstawowa.Player.settings.volume = TrackBar1.Value
        CheckBox1.Checked = Forma_podstawowa.GrajNaStarcie
        If Forma_podstawowa.GrajNaStarcie Then
            Graj()
        Else
            Zatrzymaj()
        End If
    End Sub

    Public Sub Graj()
        Forma_podstawowa.Player.controls.play()
        playstart = False
        Panel2.BackgroundImage = Nothing
        Panel2.Invalidate()
        PokazTytul()
    End Sub

    Public Sub Zatrzymaj()
        Forma_podstawowa.Player.controls.stop()
        playstart = True
        Panel2.BackgroundImage = My.Resources.player_3
        Panel2.Invalidate()
    End Sub

    Public Sub Nastepny()
        Forma_podstawowa.Player.controls.next()
        PokazTytul()
    End Sub

    ''' <summary>
    ''' Plays the song at this row of ListView1. The rows follow urls, not the shuffled playlist,
    ''' so the song is looked up in the playlist by its file.
    ''' </summary>
    Public Sub GrajUtwor(ByVal indeks As Integer)
        Dim lista As WMPLib.IWMPPlaylist = Forma_podstawowa.Player.currentPlaylist
        For i As Integer = 0 To lista.count - 1
            If lista(i).sourceURL = Forma_podstawowa.urls(indeks) Then
                Forma_podstawowa.Player.controls.playItem(lista(i))
                playstart = False
                Panel2.BackgroundImage = Nothing
                Panel2.Invalidate()
                PokazTytul()
                Exit For
            End If
        Next
    End Sub

    Private Sub PokazTytul()
        If Forma_podstawowa.Player.currentMedia IsNot Nothing Then
            Label1.Text = Forma_podstawowa.Player.currentMedia.name
        End If
    End Sub

    ''' <summary>
    ''' data\mp3.cfg holds two lines, the play-on-start flag and the volume, the way
    ''' Forma_podstawowa reads it.
    ''' </summary>
    Private Sub ZapiszUstawienia()
        File.WriteAllLines(My.Application.Info.DirectoryPath & "\data\mp3.cfg", {Forma_podstawowa.GrajNaStarcie.ToString, Forma_podstawowa.glosnosc.ToString})
    End Sub

    Private Sub Panel2_Click(sender As Object, e As EventArgs) Handles Panel2.Click
        If playstart Then
            Graj()
        Else
            Zatrzymaj()
        End If
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint
        If Not playstart Then
            e.Graphics.FillRectangle(Brushes.White, 15, 12, 10, 36)
            e.Graphics.FillRectangle(Brushes.White, 35, 12, 10, 36)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Zatrzymaj()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Nastepny()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Forma_podstawowa.DodajMP3()
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedIndices.Count > 0 Then
            GrajUtwor(ListView1.SelectedIndices(0))
        End If
    End Sub

    ''' <summary>
    ''' The designer's value is set before the player is placed on the main window, and is not
    ''' saved.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        If Me.Parent Is Nothing Then Return
        Forma_podstawowa.Player.settings.volume = TrackBar1.Value
        Forma_podstawowa.glosnosc = TrackBar1.Value
        ZapiszUstawienia()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Forma_podstawowa.GrajNaStarcie = CheckBox1.Checked
        ZapiszUstawienia()
    End Sub
End Class
