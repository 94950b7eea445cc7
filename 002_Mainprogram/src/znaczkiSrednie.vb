''' <summary>
''' Editor of the medium symbols (data\bitmap\znaczki_duze\1, the extra symbols of the memory
''' exercises): the small symbols editor on another folder.
''' </summary>
Public Class znaczkiSrednie
    Inherits male_znaczki

    Protected Overrides ReadOnly Property folderZnaczkow As String
        Get
            Return My.Application.Info.DirectoryPath & "\data\bitmap\znaczki_duze\1"
        End Get
    End Property

    Private Sub znaczkiSrednie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Średnie znaczki"
    End Sub
End Class
