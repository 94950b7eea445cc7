' Closes this instruction form and starts the word-search exercise on whichever training form is
' open. Button1_Click walks an ordered chain of form-type checks. The first open form it finds is
' re-enabled, its exercise control is started at a fixed level for that day, and its next-exercise
' picture is disabled. For the random-training form, the starting level instead comes from stored
' progress loaded through Wykresy_postepu_Class, capped by how many 65 by 23 cells fit in the
' exercise panel. Both help handlers embed the same help page inside the main form.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.Data.OleDb
Public Class szukanieSlowvb


 
    Public najwiecejPunktow As Integer
    Public lewel As Integer
    Dim rand As New Random
    ''' <summary>
    ''' Passed to na_loadzie before it is read; while it is 0 or 1 the random-training exercise
    ''' starts at level 1.
    ''' </summary>
    Dim poziommax As Integer = 0

    ''' <summary>
    ''' Both date fields are handed to na_loadzie together with poziommax; nothing else in this form
    ''' reads them.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Level cap derived from the panel size in Button1_Click and recomputed on every click.
    ''' </summary>
    Dim maksymalnyPoziom As Integer


    ''' <summary>
    ''' Only one branch runs, so when several of these forms are open the earliest check in the
    ''' ElseIf chain wins. Every path, including the "problem" case, ends with this form closing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        If Application.OpenForms().OfType(Of dzien2).Any = True Then
            ' Re-enables the day form so it takes input again; the Start argument is a fixed level
            ' per day, rising from 3 on day 2 to 12 from day 26 on.
            dzien2.Enabled = True
            dzien2.dzien2_zadanie7.Start(3) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            ' The next-exercise picture is disabled and switched to the nastepnecwi_nm_nc image,
            ' stretched to fit.
            dzien2.PictureBox2.Enabled = False
            dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien7).Any = True Then
            dzien7.Enabled = True
            dzien7.dzien7_zadanie8.Start(6) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien7.PictureBox2.Enabled = False
            dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien9).Any = True Then
            dzien9.Enabled = True
            dzien9.dzien9_zadanie8.Start(9) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien9.PictureBox2.Enabled = False
            dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien12).Any = True Then
            dzien12.Enabled = True
            dzien12.dzien12_zadanie7.Start(9) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien12.PictureBox2.Enabled = False
            dzien12.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien14).Any = True Then
            dzien14.Enabled = True
            dzien14.dzien14_zadanie7.Start(10) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien14.PictureBox2.Enabled = False
            dzien14.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien16).Any = True Then
            dzien16.Enabled = True
            dzien16.dzien16_zadanie7.Start(10) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien16.PictureBox2.Enabled = False
            dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien18).Any = True Then
            dzien18.Enabled = True
            dzien18.dzien18_zadanie7.Start(10) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien18.PictureBox2.Enabled = False
            dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien20).Any = True Then
            dzien20.Enabled = True
            dzien20.dzien20_zadanie7.Start(11) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien20.PictureBox2.Enabled = False
            dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien22).Any = True Then
            dzien22.Enabled = True
            dzien22.dzien22_zadanie7.Start(11) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien22.PictureBox2.Enabled = False
            dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien24).Any = True Then
            dzien24.Enabled = True
            dzien24.dzien24_zadanie7.Start(11) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien24.PictureBox2.Enabled = False
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien26).Any = True Then
            dzien26.Enabled = True
            dzien26.dzien26_zadanie7.Start(12) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien26.PictureBox2.Enabled = False
            dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien28).Any = True Then
            dzien28.Enabled = True
            dzien28.dzien28_zadanie7.Start(12) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien28.PictureBox2.Enabled = False
            dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of dzien30).Any = True Then
            dzien30.Enabled = True
            dzien30.dzien30_zadanie7.Start(12) 'przycisk jest wciskany by zwiększyła się ilosc kropeczkow
            dzien30.PictureBox2.Enabled = False
            dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any = True Then

            ' Progress for the PzT_cwiczenie1 key is loaded first, because the clamp below reads
            ' poziommax.
            Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie1", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)


            'logika maksymalnego poziomu ćwiczenia
            Dim liczbaprostLacznie As Integer
            Dim ilosc_prostokątówX_available As Integer
            Dim ilosc_prostokątówY_available As Integer
            ' Math.Floor returns a Double, so the whole-cell counts are converted to Integer on
            ' assignment; a 650 by 230 panel gives 10 columns and 10 rows.
            ilosc_prostokątówX_available = Math.Floor(losowe_treningi.PracaZtekstem_szukanieSlow.Panel7_nieRes.Width / 65)
            ilosc_prostokątówY_available = Math.Floor(losowe_treningi.PracaZtekstem_szukanieSlow.Panel7_nieRes.Height / 23)
            ' 50 cells are held back, so that panel leaves 10 * 10 - 50 = 50 cells.
            liczbaprostLacznie = (ilosc_prostokątówX_available * ilosc_prostokątówY_available) - 50

            ' The / operator divides as Double and the Integer assignment rounds to nearest: 50
            ' gives 2, 38 (1.52) gives 2, 37 (1.48) gives 1. A panel with fewer than 50 cells
            ' yields 0 or below, which the Math.Max below lifts to 1.
            maksymalnyPoziom = ((liczbaprostLacznie / 25)) ' 25 bo ćwiczenie się zwieksza co 25 - bo w całkowitej ilosci są 2 wyrazy

            ' The exercise control is placed in Panel3_nieRes before Start is called on it.
            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.PracaZtekstem_szukanieSlow)

            ' Starts one level below poziommax, at most maksymalnyPoziom, and never below 1. For
            ' example, 5 gives Start(4) when the panel fits it, while 0 or 1 gives Start(1).
            If poziommax > 1 Then
                losowe_treningi.PracaZtekstem_szukanieSlow.Start(Math.Max(1, Math.Min(poziommax - 1, maksymalnyPoziom)))
            Else
                losowe_treningi.PracaZtekstem_szukanieSlow.Start(1)
            End If
            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Else

            ' Reached when none of the listed training forms is open; the form still closes
            ' afterwards.
            MsgBox("problem")
        End If
        ' Runs only after the chosen form's exercise has been started and its picture disabled.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Shows the help page as a child of the main form; TopLevel must be False before a Form can be
    ''' added to another control's Controls collection, or WinForms raises an ArgumentException.
    ''' </summary>
    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help-site.example/praca-z-tekstem-cwiczenie-1/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Repeats PictureBox12_Click step for step, so the link and the picture open the same page; a
    ''' change to one must be made to both.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help-site.example/praca-z-tekstem-cwiczenie-1/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

End Class
