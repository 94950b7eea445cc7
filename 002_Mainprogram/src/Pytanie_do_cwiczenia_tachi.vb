''' <summary>
''' Question after the last word of PzT_czytanieOdTylu. A text read and understood scores its speed
''' (words a minute); the best score of the visit is saved when the exercise is left.
''' </summary>
Public Class Pytanie_do_cwiczenia_tachi

    Private Sub Pytanie_do_cwiczenia_tachi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Odpowiedz(PzT_czytanieOdTylu._lewel)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Odpowiedz(0)
    End Sub

    Private Sub Odpowiedz(ByVal pkt As Integer)
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If pkt > PzT_czytanieOdTylu.najwiecejPunktow Then
            PzT_czytanieOdTylu.najwiecejPunktow = pkt
            PzT_czytanieOdTylu.lewel = PzT_czytanieOdTylu._lewel
        End If
        PzT_czytanieOdTylu.Panel3_nieRes.Enabled = True
        PzT_czytanieOdTylu.Panel12.Enabled = True
        PzT_czytanieOdTylu.Panel6.Enabled = True
        PzT_czytanieOdTylu.Panel15.Enabled = True
        Me.Close()
        odTylu_punkty.Label2.Text = pkt.ToString
        odTylu_punkty.ShowDialog()
    End Sub
End Class
