' Ends an exercise session by covering this user control with a semi-transparent mask, showing a
' result panel on it, and passing the score to whichever host form is open. createEndPanel is the
' only entry point. It disables the three exercise panels, builds the mask, centres
' panel_odpowiedzi2 inside it, and lets DzienneCwiczenia_class.DodajTresc fill that panel. It then
' checks the open forms in a fixed order and updates only the first match: its total, score list,
' best-score list, Label3 and PictureBox2. The fields hold the date, level and helper values
' forwarded to Wykresy_postepu_Class during that update.
Partial Public Class cwiczenie_zapamietywanieLiczb
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Passed to na_loadzie and then straight to na_exicie in every branch where the score is
    ''' positive; createEndPanel does not read it otherwise.
    ''' </summary>
    Dim data_najwiekszaZBazy As Date
    ''' <summary>
    ''' Handed to na_loadzie together with data_najwiekszaZBazy and poziommax when the score is
    ''' positive.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As List(Of Date)

    ''' <summary>
    ''' Every host-form branch calls its MaksymalnaIloscPkt, na_loadzie and na_exicie with the key
    ''' "dzialania_matematyczne_cwiczenie8".
    ''' </summary>
    Dim Wykresy_postepu_Class As Wykresy_postepu_Class
    Dim poziommax As Integer
    ''' <summary>
    ''' Forwarded to na_exicie along with the score, while poziommax goes to na_loadzie.
    ''' </summary>
    Dim _lewel As Integer
    ''' <summary>
    ''' createEndPanel resizes, recolours and reparents this panel into the mask, so it must already
    ''' refer to a Panel before the call; a With block on Nothing throws NullReferenceException.
    ''' </summary>
    Dim panel_odpowiedzi2 As Panel
    'sub do dodawania panela koncowego

    Dim DzienneCwiczenia_class As DzienneCwiczenia_class

    ''' <summary>
    ''' Takes the final score and uses it twice: DodajTresc receives it to build the result panel,
    ''' and the matching host form receives it. A positive score is added to the host's totals,
    ''' while zero or a negative score is recorded as 0 and skips the na_loadzie/na_exicie calls.
    ''' </summary>
    Public Sub createEndPanel(ByVal punkty As Integer)
        ' The exercise panels are disabled before the mask is added, so they no longer react to
        ' input once the session is over.
        Panel3.Enabled = False
        Panel5.Enabled = False
        Panel6.Enabled = False

        'tworzenie panela z masce 
        Dim panel_maska As Panel = New Panel()
        With panel_maska
            ' Fill docking makes the mask take this control's client size once it is added, which
            ' the centring below relies on.
            .Dock = DockStyle.Fill
            ' An alpha of 100 out of 255 lets the disabled exercise show faintly through the
            ' black.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        ' Adding the mask first gives it its docked size, so panel_maska.Width and Height are
        ' valid when the result panel is positioned.
        Me.Controls.Add(panel_maska)
        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' Centres the 276x382 panel inside the mask. For a 600x500 mask this gives (600-276)/2
            ' = 162 and (500-382)/2 = 59, so the panel sits at (162, 59).
            .Location = New Point((panel_maska.Width - 276) / 2, (panel_maska.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With

        panel_maska.Controls.Add(panel_odpowiedzi2)
        ' The exercise key passed here is the same string used for every Wykresy_postepu_Class
        ' call below, so the panel content and the stored results refer to one exercise.
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "dzialania_matematyczne_cwiczenie8")
        ' Controls.Add places a new control at the back of the z-order, so BringToFront is needed
        ' to lift the mask above the existing panels.
        panel_maska.BringToFront()

        'wyłacznie dla treningu dziennego 
        If (Application.OpenForms().OfType(Of losowe_treningi).Any) = True Then

            ' A score of exactly 0 takes the Else path as well, so only positive results reach
            ' na_loadzie and na_exicie.
            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                ' The best score is read before na_exicie receives this session's points, so the
                ' value appended reflects what was stored before this result.
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                ' na_loadzie runs before na_exicie, and both receive the same data_najwiekszaZBazy
                ' field; the pair is repeated in this order in every branch.
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                ' With no positive score, the current best is still appended, so najlepszeWyniki
                ' grows by one entry per finished exercise in both paths.
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                ' Adding 0 leaves the total unchanged, but Label3 is still refreshed from it on
                ' the next line.
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                ' A negative punkty is stored as 0 here, not as its own value.
                losowe_treningi.ListaPunktow.Add(0)
            End If

            ' Re-enables the host's PictureBox2 and gives it the next-exercise image, stretched to
            ' the box, once the result has been recorded.
            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien16).Any) = True Then

            ' Same steps as the losowe_treningi branch, applied to dzien16's default instance;
            ' reached only when no losowe_treningi form is open.
            If punkty > 0 Then
                dzien16.punkty_suma += punkty
                dzien16.ListaPunktow.Add(punkty)
                dzien16.Label3.Text = dzien16.punkty_suma
                dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien16.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien16.punkty_suma += 0
                dzien16.Label3.Text = dzien16.punkty_suma
                dzien16.ListaPunktow.Add(0)
            End If

            dzien16.PictureBox2.Enabled = True
            dzien16.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien16.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien18).Any) = True Then

            ' Mirrors the branches above for dzien18, which is checked only after losowe_treningi
            ' and dzien16 were not found open.
            If punkty > 0 Then
                dzien18.punkty_suma += punkty
                dzien18.ListaPunktow.Add(punkty)
                dzien18.Label3.Text = dzien18.punkty_suma
                dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien18.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien18.punkty_suma += 0
                dzien18.Label3.Text = dzien18.punkty_suma
                dzien18.ListaPunktow.Add(0)
            End If

            dzien18.PictureBox2.Enabled = True
            dzien18.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien18.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien20).Any) = True Then

            ' dzien20 follows the same scoring rules: positive points are summed and sent to
            ' na_loadzie/na_exicie, anything else adds a 0 entry.
            If punkty > 0 Then
                dzien20.punkty_suma += punkty
                dzien20.ListaPunktow.Add(punkty)
                dzien20.Label3.Text = dzien20.punkty_suma
                dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien20.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien20.punkty_suma += 0
                dzien20.Label3.Text = dzien20.punkty_suma
                dzien20.ListaPunktow.Add(0)
            End If

            dzien20.PictureBox2.Enabled = True
            dzien20.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien20.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien22).Any) = True Then

            ' dzien22 branch. Any change to scoring must be repeated in every branch, because each
            ' host form is updated by its own copy of these lines.
            If punkty > 0 Then
                dzien22.punkty_suma += punkty
                dzien22.ListaPunktow.Add(punkty)
                dzien22.Label3.Text = dzien22.punkty_suma
                dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien22.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien22.punkty_suma += 0
                dzien22.Label3.Text = dzien22.punkty_suma
                dzien22.ListaPunktow.Add(0)
            End If

            dzien22.PictureBox2.Enabled = True
            dzien22.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien22.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien24).Any) = True Then

            ' dzien24 branch, identical in order: totals, label, best score, then the two
            ' Wykresy_postepu_Class calls.
            If punkty > 0 Then
                dzien24.punkty_suma += punkty
                dzien24.ListaPunktow.Add(punkty)
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien24.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien24.punkty_suma += 0
                dzien24.Label3.Text = dzien24.punkty_suma
                dzien24.ListaPunktow.Add(0)
            End If

            dzien24.PictureBox2.Enabled = True
            dzien24.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien24.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien26).Any) = True Then

            ' dzien26 branch; as elsewhere, najlepszeWyniki receives an entry whether or not the
            ' score is positive.
            If punkty > 0 Then
                dzien26.punkty_suma += punkty
                dzien26.ListaPunktow.Add(punkty)
                dzien26.Label3.Text = dzien26.punkty_suma
                dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien26.punkty_suma += 0
                dzien26.Label3.Text = dzien26.punkty_suma
                dzien26.ListaPunktow.Add(0)
            End If

            dzien26.PictureBox2.Enabled = True
            dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien28).Any) = True Then

            ' dzien28 branch, checked only when every earlier host in the chain is closed.
            If punkty > 0 Then
                dzien28.punkty_suma += punkty
                dzien28.ListaPunktow.Add(punkty)
                dzien28.Label3.Text = dzien28.punkty_suma
                dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien28.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien28.punkty_suma += 0
                dzien28.Label3.Text = dzien28.punkty_suma
                dzien28.ListaPunktow.Add(0)
            End If

            dzien28.PictureBox2.Enabled = True
            dzien28.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien28.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        ElseIf (Application.OpenForms().OfType(Of dzien30).Any) = True Then

            ' dzien30 is the last host checked. If it is not open either, the chain ends and the
            ' score goes to no host form.
            If punkty > 0 Then
                dzien30.punkty_suma += punkty
                dzien30.ListaPunktow.Add(punkty)
                dzien30.Label3.Text = dzien30.punkty_suma
                dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                Wykresy_postepu_Class.na_loadzie("dzialania_matematyczne_cwiczenie8", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "dzialania_matematyczne_cwiczenie8", _lewel)
            Else
                dzien30.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("dzialania_matematyczne_cwiczenie8"))
                dzien30.punkty_suma += 0
                dzien30.Label3.Text = dzien30.punkty_suma
                dzien30.ListaPunktow.Add(0)
            End If

            ' As in the other branches, PictureBox2 is re-enabled only after the score lists and
            ' label have been updated.
            dzien30.PictureBox2.Enabled = True
            dzien30.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien30.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

        End If

    End Sub
End Class
