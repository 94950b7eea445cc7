''' <summary>
''' On load, sets the WebKitBrowser1 control's ObjectForScripting property to True.
''' </summary>
Public Class Pomoc_strona

    Private Sub Pomoc_strona_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        WebKitBrowser1.ObjectForScripting = True


    End Sub
End Class
