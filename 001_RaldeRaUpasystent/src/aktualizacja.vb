''' <summary>
''' Shown by Form1 when the main program is not beside the assistant: the user points at the main
''' program's RaldeRa up.exe, its folder's files are copied next to the assistant (files already
''' here are kept) and the main program is started.
''' </summary>
Public Class aktualizacja

    Private Sub ButtonWybierz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWybierz.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim zrodlo As String = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        Dim cel As String = My.Application.Info.DirectoryPath
        Try
            For Each plik As String In IO.Directory.GetFiles(zrodlo)
                Dim nowy As String = IO.Path.Combine(cel, IO.Path.GetFileName(plik))
                If Not IO.File.Exists(nowy) Then IO.File.Copy(plik, nowy)
            Next
            Process.Start(IO.Path.Combine(cel, "RaldeRa up.exe"))
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Nie udało się dodać programu RaldeRa up: " & ex.Message, "Uwaga!")
        End Try
    End Sub

    Private Sub ButtonZamknij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZamknij.Click
        Me.Close()
    End Sub
End Class
