''' <summary>
''' Form that, when Button1 is clicked, finds which host form is open and starts that host's
''' follow-up exercise with a starting value. It then disables and re-images the host's
''' next-exercise picture box and closes itself. Hosts are checked in a fixed order, losowe_treningi
''' first and then dzien21, dzien24, dzien27 and dzien30, and only the first match acts.
''' PictureBox12 and LinkLabel1 both open the same help page embedded inside Forma_podstawowa.
''' </summary>
Public Class dzialania_matematyczne_rodzajDzialania
    Public najwiecejPunktow, lewel As Integer
    Dim rand As New Random
    ''' <summary>
    ''' Starts at 0, so Button1 falls back to start(1) unless it is above 0 when checked.
    ''' </summary>
    Dim poziommax As Integer = 0

    ''' <summary>
    ''' Both date fields are only handed to na_loadzie along with the exercise key; this form never
    ''' reads them itself.
    ''' </summary>
    Private data_najwiekszaZBazy As DateTime
    Private zapamietywanie_liczb_Daty As New List(Of DateTime)

    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' If more than one host is open, the first one in this chain wins.
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            Wykresy_postepu_Class.na_loadzie("TM_cwiczenie11", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

            ' The exercise control goes into Panel3_nieRes before start is called on it.
            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.TreningMentalny_rodzajdzialaniaMatematycznego)
            If poziommax > 0 Then
                ' "/" divides as floating point and CInt rounds half to even, so 5 gives start(2)
                ' and 7 gives start(4).
                losowe_treningi.TreningMentalny_rodzajdzialaniaMatematycznego.start(CInt(poziommax / 2))
            Else
                losowe_treningi.TreningMentalny_rodzajdzialaniaMatematycznego.start(1)
            End If

            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien21).Any Then
            ' The dzien hosts use fixed start values (1, 50, 100, 100) and ignore poziommax.
            dzien21.dzien21_zadanie4.start(1)

            dzien21.PictureBox2.Enabled = False
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien24).Any Then
            dzien24.dzien24_zadanie4.start(50)

            dzien24.PictureBox2.Enabled = False
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien27).Any Then
            dzien27.dzien27_zadanie4.start(100)

            dzien27.PictureBox2.Enabled = False
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien30).Any Then
            dzien30.dzien30_zadanie4.start(100)

            dzien30.PictureBox2.Enabled = False
            dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            MsgBox("problem")
        End If


        ' Runs after every branch, including the message branch.
        Me.Close()
    End Sub
    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://speedreading.example/trening-koncentracji-cwiczenie-10/")
        ' A Form must stop being top-level before WinForms lets it be added to another control's
        ' Controls collection.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Duplicates the PictureBox12 handler, so the two should change together.
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://speedreading.example/trening-koncentracji-cwiczenie-10/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
