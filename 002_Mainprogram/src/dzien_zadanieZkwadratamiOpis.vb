''' <summary>
''' A description form for the squares task whose button resumes whichever training form is open and
''' then closes itself. For a day form it re-enables that form and starts its task at a fixed level.
''' For the random-training form it loads stored progress, builds the picture lists and starts the
''' picture-arranging exercise at a level derived from the stored maximum. Both help controls open
''' the same help page inside the main form.
''' </summary>
Public Class dzien_zadanieZkwadratamiOpis

    Public najwiecejPunktow As Integer
    Public lewel As Integer
    Dim rand As New Random

    Dim poziommax As Integer = 0
    Dim data_najwiekszaZBazy As DateTime
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Public glo As New Generuje_listy_obrazkow
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click


        ' Forms are checked in this order and only the first open one is resumed, even if several
        ' are open.
        If Application.OpenForms().OfType(Of dzien1).Any Then
            dzien1.Enabled = True
            dzien1.dzien1_zadanie1.start(1)
        ElseIf Application.OpenForms().OfType(Of dzien7).Any Then
            dzien7.Enabled = True
            dzien7.dzien7_zadanie1.start(3)
        ElseIf Application.OpenForms().OfType(Of dzien11).Any Then
            dzien11.Enabled = True
            dzien11.dzien11_zadanie1.start(6)
        ElseIf Application.OpenForms().OfType(Of dzien21).Any Then
            dzien21.Enabled = True
            dzien21.dzien21_zadanie1.start(9)
        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
            ' poziommax starts at 0 and is read right after this call, so whatever value it holds
            ' then decides the starting level.
            Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_UkladanieObrazkow", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.TechnikiPamieciowe_UkladanieObrazkow)
            glo.generatorCalosci()
            Dim ileMakymaPoz As Integer = glo.figurycalosc.Count - 1
            ' Example: with poziommax 7 and ten entries (ileMakymaPoz 9), start(5) runs; poziommax
            ' 12 gives start(9); poziommax 3 or below gives start(1).
            If poziommax > 3 Then

                If poziommax < ileMakymaPoz Then
                    losowe_treningi.TechnikiPamieciowe_UkladanieObrazkow.start(poziommax - 2)
                Else
                    losowe_treningi.TechnikiPamieciowe_UkladanieObrazkow.start(ileMakymaPoz)
                End If
            Else
                losowe_treningi.TechnikiPamieciowe_UkladanieObrazkow.start(1)
            End If

            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            MsgBox("problem")
        End If


        ' Runs after every branch, including after the "problem" message.
        Close()
    End Sub

    Private Sub PictureBox12_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://pomoc.example/trening-pamieci-cwiczenie-4/")
        ' TopLevel must be False before the form can be added to another control's Controls
        ' collection.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://pomoc.example/trening-pamieci-cwiczenie-4/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
