''' <summary>
''' neuron_info (text, help and progress charts of Techniki_pamieciowe_cwiczenie11) as the dialog of
''' random training: its button also starts the neuron board.
''' </summary>
Public Class Neuron_dialog
    Inherits neuron_info

    Private Sub Start_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            Dim poziom As Integer = losowe_dialog_baza.PoziomStartowy("Techniki_pamieciowe_cwiczenie11", 1)
            losowe_dialog_baza.DodajDoLosowego(losowe_treningi.NeuronGame)
            losowe_treningi.NeuronGame.Start(poziom)
        End If
    End Sub
End Class
