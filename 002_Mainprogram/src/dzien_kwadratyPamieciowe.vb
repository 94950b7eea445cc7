''' <summary>
''' Acts as the start screen for one memory exercise and hands control back to whichever training
''' form is open. Clicking Button1 checks the open forms in a fixed order: day forms dzien1 to
''' dzien30 first, then losowe_treningi. It re-enables the first one found, starts its exercise
''' control with a level and a flag, greys out that form's PictureBox2 and closes this screen. For
''' losowe_treningi the level is not fixed per day but derived from history read through
''' Wykresy_postepu_Class into this class's fields. The picture and the link handlers both open the
''' same help page inside Forma_podstawowa.
''' </summary>
Public Class dzien_kwadratyPamieciowe

    Public najwiecejPunktow, lewel As Integer 'punkty do pokonania w danych zadaniach

    Dim rand As New Random
    ''' <summary>
    ''' Highest stored level for this exercise. It stays 0 unless the na_loadzie call changes it,
    ''' and only the losowe_treningi branch reads it, to pick the starting level.
    ''' </summary>
    Dim poziommax As Integer = 0 'potzrebne do ustalenia tabliczki naniewieksza demostrowana liczba
    ''' <summary>
    ''' This date and the date list below are passed to na_loadzie in the losowe_treningi branch;
    ''' nothing else in this class reads them.
    ''' </summary>
    Dim data_najwiekszaZBazy As DateTime
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)

    ''' <summary>
    ''' Helper instance created along with each instance of this form, used here only for its
    ''' na_loadzie call.
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class

    ''' <summary>
    ''' Routes the user back into the exercise of the training form that is open. Every branch
    ''' follows the same steps: enable the form, start its exercise control, then disable
    ''' PictureBox2 and give it the nastepnecwi_nm_nc image stretched to fit.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The If/ElseIf chain stops at the first match, so if several training forms were open at
        ' once the lowest-numbered day wins. losowe_treningi is served only when no day form is
        ' open. Each test only asks whether a form of that type is open; the branch then acts on
        ' the default instance named by the type.
        If Application.OpenForms().OfType(Of dzien1).Any Then
            dzien1.Enabled = True
            ' The first argument is the level the exercise starts at, fixed per day and rising
            ' with the day number: 1 on days 1 and 2, 3 on day 3, and up to 20 on days 28 to 30.
            ' The second argument is a Boolean, also fixed per day.
            dzien1.dzien1_zadanie5.start(1, False)
            ' Disabling PictureBox2 stops it responding to clicks until other code enables it
            ' again. StretchImage makes the new image fill the box whatever its pixel size.
            dzien1.PictureBox2.Enabled = False
            dzien1.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien2).Any Then
            dzien2.Enabled = True
            ' Days 1 and 2 share level 1 and differ only in the Boolean. The same grouping of
            ' several days on one level repeats down the chain, for example days 14 to 17 all on
            ' 16.
            dzien2.dzien2_zadanie5.start(1, True)
            dzien2.PictureBox2.Enabled = False
            dzien2.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien3).Any Then
            dzien3.Enabled = True
            dzien3.dzien3_zadanie5.start(3, False)
            dzien3.PictureBox2.Enabled = False
            dzien3.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien4).Any Then
            dzien4.Enabled = True
            dzien4.dzien4_zadanie5.start(5, False)
            dzien4.PictureBox2.Enabled = False
            dzien4.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien5).Any Then
            dzien5.Enabled = True
            dzien5.dzien5_zadanie5.start(5, True)
            dzien5.PictureBox2.Enabled = False
            dzien5.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien6).Any Then
            dzien6.Enabled = True
            ' From day 6 to day 10 the control started is the day's zadanie6 member, not zadanie5.
            dzien6.dzien6_zadanie6.start(8, False)
            dzien6.PictureBox2.Enabled = False
            dzien6.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien7).Any Then
            dzien7.Enabled = True
            dzien7.dzien7_zadanie6.start(8, True)
            dzien7.PictureBox2.Enabled = False
            dzien7.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien8).Any Then
            dzien8.Enabled = True
            dzien8.dzien8_zadanie6.start(11, False)
            dzien8.PictureBox2.Enabled = False
            dzien8.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien9).Any Then
            dzien9.Enabled = True
            dzien9.dzien9_zadanie6.start(11, True)
            dzien9.PictureBox2.Enabled = False
            dzien9.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien10).Any Then
            dzien10.Enabled = True
            dzien10.dzien10_zadanie6.start(15, False)
            dzien10.PictureBox2.Enabled = False
            dzien10.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien11).Any Then
            dzien11.Enabled = True
            ' From day 11 on, the exercise control is added to the day form's panel before start
            ' runs: Panel3_nieRes here, Panel3 for days 12 to 30. Days 1 to 10 call start without
            ' this step.
            dzien11.Panel3_nieRes.Controls.Add(dzien11.dzien11_zadanie5)
            dzien11.dzien11_zadanie5.start(15, True)
            dzien11.PictureBox2.Enabled = False
            dzien11.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien11.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage


        ElseIf Application.OpenForms().OfType(Of dzien12).Any Then
            dzien12.Enabled = True
            dzien12.Panel3.Controls.Add(dzien12.dzien12_zadanie5)
            dzien12.dzien12_zadanie5.start(15, False)
            dzien12.PictureBox2.Enabled = False
            dzien12.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien12.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien13).Any Then
            dzien13.Enabled = True
            dzien13.Panel3.Controls.Add(dzien13.dzien13_zadanie5)
            dzien13.dzien13_zadanie5.start(15, True)
            dzien13.PictureBox2.Enabled = False
            dzien13.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien13.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien14).Any Then
            dzien14.Enabled = True
            dzien14.Panel3.Controls.Add(dzien14.dzien14_zadanie5)
            dzien14.dzien14_zadanie5.start(16, False)
            dzien14.PictureBox2.Enabled = False
            dzien14.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien14.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien15).Any Then
            dzien15.Enabled = True
            dzien15.Panel3.Controls.Add(dzien15.dzien15_zadanie5)
            dzien15.dzien15_zadanie5.start(16, True)
            dzien15.PictureBox2.Enabled = False
            dzien15.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien15.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien16).Any Then
            dzien16.Enabled = True
            dzien16.Panel3.Controls.Add(dzien16.dzien16_zadanie5)
            dzien16.dzien16_zadanie5.start(16, False)
            dzien16.PictureBox2.Enabled = False
            dzien16.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien17).Any Then
            dzien17.Enabled = True
            dzien17.Panel3.Controls.Add(dzien17.dzien17_zadanie5)
            dzien17.dzien17_zadanie5.start(16, True)
            dzien17.PictureBox2.Enabled = False
            dzien17.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien18).Any Then
            dzien18.Enabled = True
            dzien18.Panel3.Controls.Add(dzien18.dzien18_zadanie5)
            dzien18.dzien18_zadanie5.start(17, False)
            dzien18.PictureBox2.Enabled = False
            dzien18.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien19).Any Then
            dzien19.Enabled = True
            dzien19.Panel3.Controls.Add(dzien19.dzien19_zadanie5)
            dzien19.dzien19_zadanie5.start(17, True)
            dzien19.PictureBox2.Enabled = False
            dzien19.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien19.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien20).Any Then
            dzien20.Enabled = True
            dzien20.Panel3.Controls.Add(dzien20.dzien20_zadanie5)
            dzien20.dzien20_zadanie5.start(17, False)
            dzien20.PictureBox2.Enabled = False
            dzien20.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien21).Any Then
            dzien21.Enabled = True
            dzien21.Panel3.Controls.Add(dzien21.dzien21_zadanie5)
            dzien21.dzien21_zadanie5.start(18, True)
            dzien21.PictureBox2.Enabled = False
            dzien21.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien21.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien22).Any Then
            dzien22.Enabled = True
            dzien22.Panel3.Controls.Add(dzien22.dzien22_zadanie5)
            dzien22.dzien22_zadanie5.start(18, False)
            dzien22.PictureBox2.Enabled = False
            dzien22.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien23).Any Then
            dzien23.Enabled = True
            dzien23.Panel3.Controls.Add(dzien23.dzien23_zadanie5)
            dzien23.dzien23_zadanie5.start(18, True)
            dzien23.PictureBox2.Enabled = False
            dzien23.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien23.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien24).Any Then
            dzien24.Enabled = True
            dzien24.Panel3.Controls.Add(dzien24.dzien24_zadanie5)
            dzien24.dzien24_zadanie5.start(19, False)
            dzien24.PictureBox2.Enabled = False
            dzien24.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien25).Any Then
            dzien25.Enabled = True
            dzien25.Panel3.Controls.Add(dzien25.dzien25_zadanie5)
            dzien25.dzien25_zadanie5.start(19, True)
            dzien25.PictureBox2.Enabled = False
            dzien25.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien25.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien26).Any Then
            dzien26.Enabled = True
            dzien26.Panel3.Controls.Add(dzien26.dzien26_zadanie5)
            dzien26.dzien26_zadanie5.start(19, False)
            dzien26.PictureBox2.Enabled = False
            dzien26.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien27).Any Then
            dzien27.Enabled = True
            dzien27.Panel3.Controls.Add(dzien27.dzien27_zadanie5)
            dzien27.dzien27_zadanie5.start(19, True)
            dzien27.PictureBox2.Enabled = False
            dzien27.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien27.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien28).Any Then
            dzien28.Enabled = True
            dzien28.Panel3.Controls.Add(dzien28.dzien28_zadanie5)
            dzien28.dzien28_zadanie5.start(20, False)
            dzien28.PictureBox2.Enabled = False
            dzien28.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien29).Any Then
            dzien29.Enabled = True
            dzien29.Panel3.Controls.Add(dzien29.dzien29_zadanie5)
            dzien29.dzien29_zadanie5.start(20, True)
            dzien29.PictureBox2.Enabled = False
            dzien29.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of dzien30).Any Then
            dzien30.Enabled = True
            dzien30.Panel3.Controls.Add(dzien30.dzien30_zadanie5)
            dzien30.dzien30_zadanie5.start(20, False)
            dzien30.PictureBox2.Enabled = False
            dzien30.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
            'pobnanie anzwy i najnowszej daty z bazy 
            Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_KwadratyPamieciowe", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

            ' rand.Next(0, 2) returns 0 or 1, so this flag is True or False with even odds on each
            ' click. It takes the place of the fixed per-day Boolean used in the branches above.
            Dim losowyWybor As Boolean = rand.Next(0, 2) > 0
            ' As in the day 11 to 30 branches, the exercise control is placed on the form's panel
            ' before start is called.
            losowe_treningi.Panel3_nieRes.Controls.Add(losowe_treningi.TechnikiPamieciowe_kwadratyPamieciowe)

            ' The level is half the stored maximum, rounded down, with a minimum of 1. For
            ' example, poziommax 7 gives Floor(3.5) = 3 and poziommax 3 gives Floor(1.5) = 1.
            ' Values of 2, 1 or the initial 0 skip the division and start at 1. Since 2 would also
            ' halve to 1, the Else changes the outcome only for values below 2, which would
            ' otherwise give level 0.
            If poziommax > 2 Then
                losowe_treningi.TechnikiPamieciowe_kwadratyPamieciowe.start(CInt(Math.Floor(poziommax / 2)), losowyWybor)
            Else
                losowe_treningi.TechnikiPamieciowe_kwadratyPamieciowe.start(1, losowyWybor)
            End If

            ' Same PictureBox2 lockout and image as in the day branches.
            losowe_treningi.PictureBox2.Enabled = False
            losowe_treningi.PictureBox2.Image = Global.Main_program.My.Resources.Resources.nastepnecwi_nm_nc
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage


        Else : MsgBox("problem")
        End If

        ' Runs after whichever branch was taken, including the MsgBox fallback when no known
        ' training form is open. So once Button1 has been handled, this screen closes whether or
        ' not an exercise was started.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the help page for this exercise inside the main form rather than as a separate window,
    ''' by giving the embedded browser its address first and then hosting the help form.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://speedreading-help.example/trening-pamieci-cwiczenie-2/")
        ' TopLevel must be set to False before Controls.Add. Windows Forms refuses to add a
        ' top-level form as a child control and throws an ArgumentException.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        ' BringToFront puts the help page above the other child controls of Forma_podstawowa so it
        ' is not hidden behind them.
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Repeats the PictureBox12 handler step for step, so the link and the picture lead to the same
    ''' embedded help page. A change to the address or to the hosting steps has to be made in both
    ''' handlers to keep them matching.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://speedreading-help.example/trening-pamieci-cwiczenie-2/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
