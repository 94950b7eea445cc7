''' <summary>
''' info_cwiczenie9_pam_memory (text, help and progress charts of Techniki_pamieciowe_cwiczenie9)
''' as the dialog of random training: its button also starts TechnikiPamieciowe_memory.
''' </summary>
Public Class TechnikiPamieciowe_memory_info
    Inherits info_cwiczenie9_pam_memory

    Private Sub Start_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            Dim poziom As Integer = losowe_dialog_baza.PoziomStartowy("Techniki_pamieciowe_cwiczenie9", 1)
            losowe_dialog_baza.DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_memory)
            losowe_treningi.TechnikiPamieciowe_memory.start(poziom)
        End If
    End Sub
End Class
