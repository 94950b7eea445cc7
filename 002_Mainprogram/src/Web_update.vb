Imports System.Net

''' <summary>
''' Update check, run by Forma_podstawowa only when the network answers. The address is the
''' setting AdresAktualizacji; the text found there starts with the newest version number, e.g.
''' "1.2.0.0". A newer number than this program's is announced to the user. An empty address, a
''' failed download or an unreadable number leaves the check silent.
''' </summary>
Public Module Web_update
    Public Sub Main()
        Dim adres As String = My.Settings.AdresAktualizacji
        If String.IsNullOrWhiteSpace(adres) Then Return
        Try
            Dim tekst As String
            Using client As New WebClient()
                tekst = client.DownloadString(adres)
            End Using
            Dim najnowsza As Version = Nothing
            Dim linie() As String = tekst.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If linie.Length > 0 AndAlso Version.TryParse(linie(0).Trim(), najnowsza) Then
                If najnowsza > My.Application.Info.Version Then
                    MsgBox("Dostępna jest nowa wersja programu (" & najnowsza.ToString & "). Zainstalowana wersja: " & My.Application.Info.Version.ToString & ".", MsgBoxStyle.Information, "Aktualizacja")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Module
