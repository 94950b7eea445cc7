''' <summary>
''' Dialog that plays a sound when loaded and offers two answers, passing True (Button1) or False
''' (Button2) to LiniaItrzySlowa.StaraWersja.Refresh_mePytanie before closing itself.
''' </summary>
Public Class OytanieDoCwiczenia5
    Private Sub technikiPamiecioweKwadraty_wpiszpoziom_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close, including the Me.Close() calls below, so LiniaItrzySlowa is
        ' re-enabled whichever way the dialog ends.
        LiniaItrzySlowa.Enabled = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LiniaItrzySlowa.StaraWersja.Refresh_mePytanie(True)
        ' Only this path re-enables StaraWersja; Button2 leaves its Enabled state as it was.
        LiniaItrzySlowa.StaraWersja.Enabled = True
        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        LiniaItrzySlowa.StaraWersja.Refresh_mePytanie(False)
        LiniaItrzySlowa.Enabled = True
        Me.Close()
    End Sub

    Private Sub OytanieDoCwiczenia5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

    End Sub
End Class
