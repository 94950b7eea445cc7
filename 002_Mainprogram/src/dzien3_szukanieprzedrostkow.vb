''' <summary>
''' Closes an intro screen for the prefix-search exercise by starting that exercise in whichever
''' host window is open, and offers two ways to show an embedded help page. Button1_Click tests the
''' open forms in a fixed order. The first match is re-enabled, its exercise object is started at a
''' level, and its PictureBox2 is disabled and given a new image; this form then closes. Only the
''' losowe_treningi path works out the level. It calls Wykresy_postepu_Class.na_loadzie with this
''' form's date list, date and poziommax fields, then caps poziommax by how many letter cells fit in
''' the exercise's Panel4.
''' </summary>
Public Class dzien3_szukanieprzedrostkow
    Public najwiecejPunktow As Integer
    Public lewel As Integer
    Dim rand As New Random
    ''' <summary>
    ''' Level value read by the losowe_treningi branch after the na_loadzie call. It starts at 0,
    ''' which, like 1, leads to Start(1).
    ''' </summary>
    Dim poziommax As Integer = 0


    Dim data_najwiekszaZBazy As Date

    ''' <summary>
    ''' Passed to na_loadzie together with data_najwiekszaZBazy and poziommax under the key
    ''' PzT_cwiczenie7; nothing else in this class reads these fields.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of Date)

    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Upper level bound derived from the size of Panel4, recomputed on each click that reaches the
    ''' losowe_treningi branch.
    ''' </summary>
    Dim maksymalnyPoziom As Integer

    ''' <summary>
    ''' Branches are checked top to bottom, so if several host forms are open, only the first one
    ''' listed gets the exercise started. Day 3 starts at level 1, day 6 at 3, day 8 at 6, and every
    ''' later day listed at 9.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms.OfType(Of dzien3).Any Then
            dzien3.Enabled = True
            dzien3.dzien3_zadanie7.Start(1)
            dzien3.PictureBox2.Enabled = False
            dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
            dzien6.Enabled = True
            dzien6.dzien6_zadanie8.Start(3)
            dzien6.PictureBox2.Enabled = False
            dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
            dzien8.Enabled = True
            dzien8.dzien8_zadanie8.Start(6)
            dzien8.PictureBox2.Enabled = False
            dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
            dzien10.Enabled = True
            dzien10.dzien10_zadanie8.Start(9)
            dzien10.PictureBox2.Enabled = False
            dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien11).Any Then
            dzien11.Enabled = True
            dzien11.dzien11_zadanie7.Start(9)
            dzien11.PictureBox2.Enabled = False
            dzien11.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien13).Any Then
            dzien13.Enabled = True
            dzien13.dzien13_zadanie7.Start(9)
            dzien13.PictureBox2.Enabled = False
            dzien13.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien15).Any Then
            dzien15.Enabled = True
            dzien15.dzien15_zadanie7.Start(9)
            dzien15.PictureBox2.Enabled = False
            dzien15.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            dzien17.Enabled = True
            dzien17.dzien17_zadanie7.Start(9)
            dzien17.PictureBox2.Enabled = False
            dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            dzien19.Enabled = True
            dzien19.dzien19_zadanie7.Start(9)
            dzien19.PictureBox2.Enabled = False
            dzien19.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
            dzien21.Enabled = True
            dzien21.dzien21_zadanie7.Start(9)
            dzien21.PictureBox2.Enabled = False
            dzien21.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.Enabled = True
            dzien23.dzien23_zadanie7.Start(9)
            dzien23.PictureBox2.Enabled = False
            dzien23.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.Enabled = True
            dzien25.dzien25_zadanie7.Start(9)
            dzien25.PictureBox2.Enabled = False
            dzien25.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
            dzien27.Enabled = True
            dzien27.dzien27_zadanie7.Start(9)
            dzien27.PictureBox2.Enabled = False
            dzien27.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.Enabled = True
            dzien29.dzien29_zadanie7.Start(9)
            dzien29.PictureBox2.Enabled = False
            dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            ' Must run before the level is chosen, because the comparison below reads poziommax as
            ' it stands after this call.
            Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie7", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
            ' The exercise control is placed into Panel3_nieRes first, and only afterwards is its
            ' Panel4 size read to bound the level.
            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.PracaZtekstem_szukaniePrzedrostkow)

            ' Each letter cell is taken as 65 pixels wide and 23 high; the Math.Floor calls below
            ' keep only whole cells.
            Dim df1 = losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.Panel4.Width / 65
            Dim df2 = losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.Panel4.Height / 23
            Dim il_liter = Math.Floor(df1)
            Dim il_linijek = Math.Floor(df2)


            ' Cells beyond 50 are counted in steps of 25. Assigning the Double result to an
            ' Integer rounds to nearest, ties to even. For example, a 780 by 276 panel gives 12 by
            ' 12 = 144 cells, and (144 - 50) / 25 = 3.76 is stored as 4.
            maksymalnyPoziom = ((il_liter * il_linijek) - 50) / 25
            ' A poziommax of 0 or 1 starts at level 1. Otherwise the start is one below the
            ' smaller of poziommax and maksymalnyPoziom: poziommax 5 with a cap of 4 gives
            ' Start(3), while poziommax 3 gives Start(2).
            If poziommax > 1 Then
                If poziommax > maksymalnyPoziom Then
                    losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.Start(maksymalnyPoziom - 1)
                Else
                    losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.Start(poziommax - 1)
                End If
            Else
                losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.Start(1)
            End If
            ' As in the day branches, the host's PictureBox2 is disabled and shown with the
            ' nastepnecwi_nm_nc image stretched to fit.
            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ' Reached when none of the listed forms is open; no exercise starts, yet the form is
            ' still closed below.
            MsgBox("problem")
        End If
        ' Runs on every path, after the chosen host form has been updated.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the help form inside Forma_podstawowa rather than as a separate window.
    ''' </summary>
    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://pomoc.example/praca-z-tekstem-cwiczenie-5/")
        ' TopLevel must be False before the form is added to another control's Controls
        ' collection, because WinForms rejects adding a top-level form there.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        ' Places the help form above the other controls already inside Forma_podstawowa.
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Does the same as the PictureBox12 handler, so any change to the help page or to how it is
    ''' hosted must be made in both.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://pomoc.example/praca-z-tekstem-cwiczenie-5/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
