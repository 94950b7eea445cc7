Imports System.IO

''' <summary>
''' Editor of the small symbols (data\bitmap\znaczki_male) used by the memory exercises: it lists
''' the pictures, adds a chosen picture file and deletes the selected one. znaczkiSrednie is the
''' same editor for the medium symbols.
''' </summary>
Public Class male_znaczki
    Private pliki As New List(Of String)

    Protected Overridable ReadOnly Property folderZnaczkow As String
        Get
            Return My.Application.Info.DirectoryPath & "\data\bitmap\znaczki_male"
        End Get
    End Property

    Private Sub male_znaczki_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Odswiez()
    End Sub

    Private Sub Odswiez()
        Directory.CreateDirectory(folderZnaczkow)
        pliki.Clear()
        ListBox1.Items.Clear()
        PictureBox1.Image = Nothing
        ' The same extensions, written the same way, as the exercises load (Zasoby).
        For Each plik As FileInfo In New DirectoryInfo(folderZnaczkow).GetFiles("*.*")
            If plik.Extension = ".jpg" Or plik.Extension = ".gif" Or plik.Extension = ".bmp" Then
                pliki.Add(plik.FullName)
                ListBox1.Items.Add(plik.Name)
            End If
        Next
        Label2.Text = pliki.Count.ToString & " znaczków"
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' A copy, so that the file stays free to be deleted.
        Using obraz As Image = Image.FromFile(pliki(ListBox1.SelectedIndex))
            PictureBox1.Image = New Bitmap(obraz)
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Obrazy (*.bmp;*.jpg;*.gif)|*.bmp;*.jpg;*.gif"
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Dim cel As String = Path.Combine(folderZnaczkow, Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName) & Path.GetExtension(OpenFileDialog1.FileName).ToLower)
            If File.Exists(cel) Then
                MsgBox("Znaczek o tej nazwie już istnieje.")
            Else
                File.Copy(OpenFileDialog1.FileName, cel)
                Odswiez()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        If MessageBox.Show("Czy na pewno chcesz usunąć ten znaczek?", "Uwaga!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            File.Delete(pliki(ListBox1.SelectedIndex))
            Odswiez()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    ''' <summary>
    ''' Ustawienia hides the main window while an editor is open.
    ''' </summary>
    Private Sub male_znaczki_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Forma_podstawowa.Show()
    End Sub
End Class
