''' <summary>
''' Starts the letters-on-a-circle exercise on whichever training form is open, then closes itself.
''' Open forms are checked in a fixed order: the random-training form first, then the day forms
''' dzien14 to dzien20. Only the first match is started. For the random-training form the level
''' comes from stored progress read through Wykresy_postepu_Class, while each day form uses fixed
''' arguments. Both help controls show the same web page inside the main form.
''' </summary>
Public Class literyNaOkregu_dialog
    Public najwiecejPunktow As Integer
    Public lewel As Integer
    Dim rand As New Random
    ''' <summary>
    ''' Holds the highest stored level. It starts at 0 and is read after the na_loadzie call, so a
    ''' value of 0 or 1 starts the exercise at level 1.
    ''' </summary>
    Dim poziommax As Integer = 0
    Dim data_najwiekszaZBazy As DateTime
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim Wykresy_postepu_Class As Wykresy_postepu_Class = New Wykresy_postepu_Class

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'ustawianie widoczngo obrazka:, wybór zadania
        If Application.OpenForms.OfType(Of losowe_treningi).Any Then
            ' rand.Next(0, 2) returns 0 or 1, so the direction flag is True roughly half the time.
            Dim LEWO_PRAWO As Boolean = rand.Next(0, 2) > 0

            ' Reads the stored progress for the "PPW_Piramidy" key, passing in the date list, the
            ' date field and poziommax.
            Wykresy_postepu_Class.na_loadzie("PPW_Piramidy", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

            ' The exercise control is added to the host's Panel3_nieRes before it is started.
            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.PoszerzaniePolaWidzenia_literyNaOkregu)
            ' Starts one level below the stored maximum, but never below 1. For example, a maximum
            ' of 5 starts at 4, and a maximum of 1 or 0 starts at 1.
            If poziommax > 1 Then
                losowe_treningi.PoszerzaniePolaWidzenia_literyNaOkregu.start(poziommax - 1, LEWO_PRAWO)
            Else
                losowe_treningi.PoszerzaniePolaWidzenia_literyNaOkregu.start(1, LEWO_PRAWO)
            End If
            ' Disables the host's PictureBox2 and swaps its image. Every branch does the same for
            ' its own form.
            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien14).Any Then
            ' Day forms pass fixed values (4, 4, 6, 6, 8, 8, 9) with a second argument that
            ' alternates 1, 0 from day to day.
            dzien14.dzien14_zadanie4.start(4, 1)
            dzien14.PictureBox2.Enabled = False
            dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien15).Any Then
            dzien15.dzien15_zadanie4.start(4, 0)
            dzien15.PictureBox2.Enabled = False
            dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            dzien16.dzien16_zadanie4.start(6, 1)
            dzien16.PictureBox2.Enabled = False
            dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            dzien17.dzien17_zadanie4.start(6, 0)
            dzien17.PictureBox2.Enabled = False
            dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien18).Any Then
            dzien18.dzien18_zadanie4.start(8, 1)
            dzien18.PictureBox2.Enabled = False
            dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            dzien19.dzien19_zadanie4.start(8, 0)
            dzien19.PictureBox2.Enabled = False
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien20).Any Then
            dzien20.dzien20_zadanie4.start(9, 1)
            dzien20.PictureBox2.Enabled = False
            dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ' Reached when none of the host forms is open. The dialog still closes below.
            MsgBox("problem")
        End If
        ' Runs in every branch, including the failure message.
        Me.Close()
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://speedreading.example/trening-pola-widzenia-cwiczenie-3/")
        ' TopLevel must be False before a Form can be added to another control's Controls
        ' collection, or WinForms throws.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Repeats the PictureBox12 handler, so the link and the picture open the same help page.
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://speedreading.example/trening-pola-widzenia-cwiczenie-3/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
