''' <summary>
''' The dialog of dzien_tekstdzielonynadwa, in random training: it starts the exercise with the
''' text split into pairs of words (dzien1_zadanie3_nw).
''' </summary>
Public Class dzien_tekstPodzielonyNaSlowa
    Inherits dzien_tekstdzielonynadwa

    Public Sub New()
        MyBase.New()
        ' 0 and 1 send dzien_tekstdzielonynadwa's own button to dzien2 and dzien4; this dialog
        ' belongs to neither.
        dzien = -1
        Label1.Text = "Tekst podzielony na słowa. Patrz na środek; po obu stronach na chwilę pojawią się słowa. Oceń, czy udało ci się je odczytać."
    End Sub

    Private Sub Start_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            Dim poziom As Integer = losowe_dialog_baza.PoziomStartowy("PPW_SlowaRoz", 1)
            losowe_dialog_baza.DodajDoLosowego(losowe_treningi.PracaZtekstem_tekstPodzielony)
            losowe_treningi.PracaZtekstem_tekstPodzielony.Start(poziom)
        End If
        Me.Close()
    End Sub
End Class
