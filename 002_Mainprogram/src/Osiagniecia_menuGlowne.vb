''' <summary>
''' On load, passes Label1 to a Zasoby instance's textJustify routine.
''' </summary>
Public Class Osiagniecia_menuGlowne
    Dim ZASOBY As New Zasoby
    Private Sub Osiagniecia_menuGlowne_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ZASOBY.textJustify(Label1)
    End Sub

End Class
