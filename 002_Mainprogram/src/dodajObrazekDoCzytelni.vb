Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Description of a book in the reading room: title, author, tags, source and comment go to
''' [targetFolder]\[nazwa].ini (one per line, the comment last) and the chosen cover to
''' [targetFolder]\[nazwa].jpg, the files Czytelnia reads beside the book's .txt.
''' </summary>
Public Class dodajObrazekDoCzytelni
    Public targetFolder As String = ""
    Public nazwa As String = ""
    ''' <summary>
    ''' Title the book had before editing; empty for a new description.
    ''' </summary>
    Public tytul As String = ""
    Private sciezkaOkladki As String = ""

    ''' <summary>
    ''' Fills the form with the description shown in Czytelnia, for editing.
    ''' </summary>
    Public Sub ZmienMnie(ByVal tytulKsiazki As String, ByVal autor As String, ByVal tagi As String, ByVal link As String, ByVal komentarz As String, ByVal okladka As String)
        tytul = tytulKsiazki
        TextBox1.Text = tytulKsiazki
        TextBox3.Text = autor
        TextBox2.Text = tagi
        TextBox4.Text = link
        RichTextBox1.Text = komentarz
        sciezkaOkladki = okladka
        PictureBox1.BackgroundImage = Nothing
        If okladka <> "" AndAlso File.Exists(okladka) Then
            Using obraz As Image = Image.FromFile(okladka)
                PictureBox1.BackgroundImage = New Bitmap(obraz)
            End Using
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Obrazy (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            sciezkaOkladki = OpenFileDialog1.FileName
            Using obraz As Image = Image.FromFile(sciezkaOkladki)
                PictureBox1.BackgroundImage = New Bitmap(obraz)
            End Using
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Directory.CreateDirectory(targetFolder)
        Dim linie As New List(Of String) From {TextBox1.Text, TextBox3.Text, TextBox2.Text, TextBox4.Text}
        linie.AddRange(RichTextBox1.Lines)
        File.WriteAllLines(Path.Combine(targetFolder, nazwa & ".ini"), linie, System.Text.Encoding.Default)

        Dim okladka As String = Path.Combine(targetFolder, nazwa & ".jpg")
        If PictureBox1.BackgroundImage IsNot Nothing AndAlso Not String.Equals(sciezkaOkladki, okladka, StringComparison.OrdinalIgnoreCase) Then
            PictureBox1.BackgroundImage.Save(okladka, ImageFormat.Jpeg)
        End If
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The callers hide the main window while this one is open.
    ''' </summary>
    Private Sub dodajObrazekDoCzytelni_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Forma_podstawowa.Show()
        For Each okno As Form In Application.OpenForms
            OdswiezCzytelnie(okno)
        Next
    End Sub

    ''' <summary>
    ''' Refreshes the reading room's book list wherever it is shown, so the new description appears.
    ''' </summary>
    Private Sub OdswiezCzytelnie(ByVal rodzic As Control)
        For Each kontrolka As Control In rodzic.Controls
            If TypeOf kontrolka Is Czytelnia Then
                CType(kontrolka, Czytelnia).odswierz()
            Else
                OdswiezCzytelnie(kontrolka)
            End If
        Next
    End Sub
End Class
