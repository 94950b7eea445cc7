''' <summary>
''' A dialog whose button starts the symbol-memorising exercise inside whichever host form is open
''' (dzien8, dzien19 or losowe_treningi), greys out that host's PictureBox2, then closes itself. For
''' losowe_treningi it first calls Wykresy_postepu_Class.na_loadzie under the key
''' "Techniki_pamieciowe_cwiczenie7", reads poziommax afterwards and starts two levels lower. The
''' link and the picture both open the same help page in Pomoc_strona, embedded in Forma_podstawowa.
''' </summary>
Public Class ZapamietywanieZnaczkow_dialog
    Public najwiecejPunktow As Integer
    Public lewel As Integer

    Dim rand As New Random
    ''' <summary>
    ''' Starts at 0; it is read only after na_loadzie in the losowe_treningi branch.
    ''' </summary>
    Dim poziommax As Integer = 0

    Dim data_najwiekszaZBazy As DateTime
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class()

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hosts are checked in this order and only the first open one is used. If none is open, a
        ' message box appears.
        If Application.OpenForms().OfType(Of dzien8)().Any Then
            ' The day forms always start at level 1, whatever the stored progress is.
            dzien8.dzien8_zadanie1.Start(1)
            dzien8.PictureBox2.Enabled = False
            dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien19)().Any Then
            dzien19.dzien19_zadanie1.Start(1)
            dzien19.PictureBox2.Enabled = False
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of losowe_treningi)().Any Then

            Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow)
            ' The level cannot fall below 1. For example, poziommax 5 gives Start(3), while 0, 1
            ' or 2 give Start(1).
            If poziommax > 2 Then
                losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.Start(poziommax - 2)
            Else
                losowe_treningi.TechnikiPamieciowe_ZapamietywanieZnaczkow.Start(1)
            End If

            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            MsgBox("problem")
        End If
        ' Runs after every branch, including the "problem" one.
        Me.Close()

    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/trening-pamieci-cwiczenie-7/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/trening-pamieci-cwiczenie-7/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
