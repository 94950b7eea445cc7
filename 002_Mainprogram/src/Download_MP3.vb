Imports System.IO

''' <summary>
''' Adds MP3 files that the user picks to data\mp3 and to the player's lists, the same lists that
''' Forma_podstawowa fills from that folder at start.
''' </summary>
Public Class Download_MP3

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim dodane As Integer = DodajPliki(OpenFileDialog1.FileNames)
            Label1.Text = "Dodano plików: " & dodane
        End If
    End Sub

    ''' <summary>
    ''' The copy is named with a lower-case ".mp3", the only extension Forma_podstawowa takes at
    ''' the next start. A file already in data\mp3 is neither copied nor listed again. Returns how
    ''' many files were added.
    ''' </summary>
    Public Function DodajPliki(ByVal pliki() As String) As Integer
        Dim dodane As Integer = 0
        For Each plik As String In pliki
            Dim cel As String = My.Application.Info.DirectoryPath & "\data\mp3\" & Path.GetFileNameWithoutExtension(plik) & ".mp3"
            If Not File.Exists(cel) Then
                File.Copy(plik, cel)
                cel = New FileInfo(cel).FullName
                Forma_podstawowa.urls.Add(cel)
                Forma_podstawowa.player_men.ListView1.Items.Add(Path.GetFileName(cel))
                Forma_podstawowa.newPlayList.appendItem(Forma_podstawowa.Player.newMedia(cel))
                Forma_podstawowa.szufPlayList.appendItem(Forma_podstawowa.Player.newMedia(cel))
                dodane += 1
            End If
        Next
        Return dodane
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
