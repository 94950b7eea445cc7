' Hands control back from this dialog to the exercise form that opened it, and opens a help page.
' Button1_Click checks a fixed chain of form types in order: dzien1 through dzien30, then
' losowe_treningi. On the first one that is open, it starts that form's exercise control at a
' level fixed for that day, locks its PictureBox2 button, and closes this dialog. In the
' losowe_treningi case the level instead comes from the stored progress that Wykresy_postepu_Class
' loads into the chart fields. The two help handlers embed the shared Pomoc_strona form inside
' Forma_podstawowa.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class dzien_kostki
    Public najwiecejPunktow As Integer
    Public lewel As Integer
    Private rand As New Random

    'wykres
    Dim poziommax As Integer = 0
    'wykresy
    Dim data_najwiekszaZBazy As Date
    ''' <summary>
    ''' Passed along with data_najwiekszaZBazy and poziommax to Wykresy_postepu_Class.na_loadzie in
    ''' the losowe_treningi branch; nothing else in this class reads or writes them.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Only the first open form type in this If/ElseIf chain is handled, so if two day forms were
    ''' open at once, the lower-numbered one wins. Each branch does the same four steps on that
    ''' day's default form instance: enable the form, start its exercise control with a level,
    ''' disable PictureBox2, and set PictureBox2's image and stretch mode.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Enabled is set back to True so the day form accepts input again once this dialog closes.
        If Application.OpenForms().OfType(Of dzien1).Any Then '1 
            dzien1.Enabled = True
            ' The argument to start is a level that grows with the day number: days 1-2 use 1, 3-4
            ' use 2, 5-6 use 3, 7-8 use 4, 9-10 use 5, 11-13 use 6, 14-17 use 7, 18-22 use 8,
            ' 23-28 use 9, and 29-30 use 10. To change one day's difficulty, only that branch's
            ' start argument needs editing.
            dzien1.dzien1_zadanie6.start(1)
            ' PictureBox2 is disabled and given the nastepnecwi_nm_nc image while the exercise
            ' runs; StretchImage makes that image fill the box whatever its pixel size.
            dzien1.PictureBox2.Enabled = False
            dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien2).Any Then '2
            dzien2.Enabled = True
            dzien2.dzien2_zadanie6.start(1)
            dzien2.PictureBox2.Enabled = False
            dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien3).Any Then '3
            dzien3.Enabled = True
            dzien3.dzien3_zadanie6.start(2)
            dzien3.PictureBox2.Enabled = False
            dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien4).Any Then '4
            dzien4.Enabled = True
            dzien4.dzien4_zadanie6.start(2)
            dzien4.PictureBox2.Enabled = False
            dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien5).Any Then '5
            dzien5.Enabled = True
            dzien5.dzien5_zadanie6.start(3)
            dzien5.PictureBox2.Enabled = False
            dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien6).Any Then '6
            dzien6.Enabled = True
            ' From day 6 the exercise control is the form's zadanie7 member rather than zadanie6,
            ' so each branch must name the member that exists on its own form.
            dzien6.dzien6_zadanie7.start(3)
            dzien6.PictureBox2.Enabled = False
            dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien7).Any Then '7 
            dzien7.Enabled = True
            dzien7.dzien7_zadanie7.start(4)
            dzien7.PictureBox2.Enabled = False
            dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien8).Any Then '8 
            dzien8.Enabled = True
            dzien8.dzien8_zadanie7.start(4)
            dzien8.PictureBox2.Enabled = False
            dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien9).Any Then '9
            dzien9.Enabled = True
            dzien9.dzien9_zadanie7.start(5)
            dzien9.PictureBox2.Enabled = False
            dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien10).Any Then '10 
            dzien10.Enabled = True
            dzien10.dzien10_zadanie7.start(5)
            dzien10.PictureBox2.Enabled = False
            dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien11).Any Then '11 
            dzien11.Enabled = True
            ' From day 11 through day 30 the control is the zadanie8 member of each day form.
            dzien11.dzien11_zadanie8.start(6)
            dzien11.PictureBox2.Enabled = False
            dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien12).Any Then '12 
            dzien12.Enabled = True
            dzien12.dzien12_zadanie8.start(6)
            dzien12.PictureBox2.Enabled = False
            dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien13).Any Then '13 
            dzien13.Enabled = True
            dzien13.dzien13_zadanie8.start(6)
            dzien13.PictureBox2.Enabled = False
            dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien14).Any Then '14
            dzien14.Enabled = True
            dzien14.dzien14_zadanie8.start(7)
            dzien14.PictureBox2.Enabled = False
            dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien15).Any Then '15
            dzien15.Enabled = True
            dzien15.dzien15_zadanie8.start(7)
            dzien15.PictureBox2.Enabled = False
            dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien16).Any Then '16
            dzien16.Enabled = True
            dzien16.dzien16_zadanie8.start(7)
            dzien16.PictureBox2.Enabled = False
            dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien17).Any Then '17
            dzien17.Enabled = True
            dzien17.dzien17_zadanie8.start(7)
            dzien17.PictureBox2.Enabled = False
            dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien18).Any Then '18
            dzien18.Enabled = True
            dzien18.dzien18_zadanie8.start(8)
            dzien18.PictureBox2.Enabled = False
            dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien19).Any Then '19
            dzien19.Enabled = True
            dzien19.dzien19_zadanie8.start(8)
            dzien19.PictureBox2.Enabled = False
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien20).Any Then '20
            dzien20.Enabled = True
            dzien20.dzien20_zadanie8.start(8)
            dzien20.PictureBox2.Enabled = False
            dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien21).Any Then '21
            dzien21.Enabled = True
            dzien21.dzien21_zadanie8.start(8)
            dzien21.PictureBox2.Enabled = False
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien22).Any Then '22
            dzien22.Enabled = True
            dzien22.dzien22_zadanie8.start(8)
            dzien22.PictureBox2.Enabled = False
            dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien23).Any Then '23
            dzien23.Enabled = True
            dzien23.dzien23_zadanie8.start(9)
            dzien23.PictureBox2.Enabled = False
            dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien24).Any Then '24
            dzien24.Enabled = True
            dzien24.dzien24_zadanie8.start(9)
            dzien24.PictureBox2.Enabled = False
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien25).Any Then '25
            dzien25.Enabled = True
            dzien25.dzien25_zadanie8.start(9)
            dzien25.PictureBox2.Enabled = False
            dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien26).Any Then '26
            dzien26.Enabled = True
            dzien26.dzien26_zadanie8.start(9)
            dzien26.PictureBox2.Enabled = False
            dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien27).Any Then '27
            dzien27.Enabled = True
            dzien27.dzien27_zadanie8.start(9)
            dzien27.PictureBox2.Enabled = False
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien28).Any Then '28
            dzien28.Enabled = True
            dzien28.dzien28_zadanie8.start(9)
            dzien28.PictureBox2.Enabled = False
            dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien29).Any Then '29
            dzien29.Enabled = True
            dzien29.dzien29_zadanie8.start(10)
            dzien29.PictureBox2.Enabled = False
            dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien30).Any Then '30
            dzien30.Enabled = True
            dzien30.dzien30_zadanie8.start(10)
            dzien30.PictureBox2.Enabled = False
            dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage


        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then

            ' Loads progress for the key "dzialania_matematyczne_SumowanieKostek" through the
            ' chart helper; the level chosen below depends on poziommax as it stands after this
            ' call.
            Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_SumowanieKostek", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

            ' The TreningMentalny_kostki control is placed into Panel3_nieRes before start is
            ' called, so it is on the form when it begins.
            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.TreningMentalny_kostki)
            ' The exercise starts one level below poziommax but never below 1. For example,
            ' poziommax 5 gives start(4), while poziommax 1 or 0 gives start(1).
            If poziommax > 1 Then
                losowe_treningi.TreningMentalny_kostki.start(poziommax - 1)
            Else
                losowe_treningi.TreningMentalny_kostki.start(1)
            End If
            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        Else
            ' None of the listed forms is open, so no exercise is started; the dialog still closes
            ' below.
            MsgBox("problem")
        End If
        ' This runs after every branch, including the no-match case, so the dialog always closes
        ' once Button1 is clicked.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the help page for this exercise inside the main form rather than as a separate window;
    ''' LinkLabel1 does exactly the same, so any change here should be made in both handlers.
    ''' </summary>
    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://pomoc.example/trening-koncentracji-cwiczenie-6/")
        ' In Windows Forms, a form must have TopLevel set to False before it can be added to
        ' another control's Controls collection; adding a top-level form there raises an
        ' exception.
        Pomoc_strona.TopLevel = False
        ' Adds Pomoc_strona as a child of Forma_podstawowa, so it is drawn inside that form's
        ' client area.
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        ' BringToFront lifts the help form above Forma_podstawowa's other child controls, so it is
        ' visible rather than hidden behind them.
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Same steps as PictureBox12_Click: sets the same help address, embeds Pomoc_strona in
    ''' Forma_podstawowa, shows it and brings it to the front.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://pomoc.example/trening-koncentracji-cwiczenie-6/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
