''' <summary>
''' Shows the words or sentences taken from a file by DodajZdania or dodajSlowa_okno.
''' </summary>
Public Class wyświetlslowa
    Public listaslow2 As List(Of String)

    Private Sub wyświetlslowa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        If listaslow2 IsNot Nothing Then
            ListBox1.Items.AddRange(listaslow2.ToArray())
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
