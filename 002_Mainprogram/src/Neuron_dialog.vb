''' <summary>
''' neuron_info (text, help and progress charts of Techniki_pamieciowe_cwiczenie11) as the dialog of
''' random training. No control of random training hosts the neuron board yet (see
''' losowe_treningi), so its button only lets the next exercise be chosen.
''' </summary>
Public Class Neuron_dialog
    Inherits neuron_info

    Private Sub Start_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then losowe_dialog_baza.OdblokujNastepne()
    End Sub
End Class
