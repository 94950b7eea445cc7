''' <summary>
''' Runs a timed exercise in which Panel6 slides one pixel left on each Timer1 tick, Panel3 is
''' regenerated for the current level, and five Timer2 ticks later Panel3 is passed to
''' zaslonka_2.TworzMigotka. start sets the level and the first round's points. Each outside call to
''' Refresh_me does one of two things: it builds another round and adds that level's points, or, on
''' the third call, it pauses Timer1 and asks through panel_odpowiedzi whether to raise the level;
''' the Tak and Nie handlers then resume at the chosen level. Once Panel6 has moved 120 pixels, the
''' session total is credited to the first open day form or to losowe_treningi. Progress is handed
''' to Wykresy_postepu_Class under "PPW_ZdaniaRoz", and a summary panel appears. The control also
''' keeps itself sized to its parent's client area.
''' </summary>
Public Class dzien1_zadanie4

    ''' <summary>
    ''' Remembers which parent's Resize event is subscribed, so ParentChanged can detach from that
    ''' parent before attaching to a new one.
    ''' </summary>
    Private _lastParent As Control
    Private poszerzanie_pola_widzenia_tekst_z_linia_class As New poszerzanie_pola_widzenia_tekst_z_linia_Class
    Private zaslonka_2 As New zaslonka_2
    ''' <summary>
    ''' poziom is the current level and drives row generation, Panel3 width and points per round.
    ''' punkty is the running total for the whole run, shown in Label2 and credited to the host form
    ''' when the run ends.
    ''' </summary>
    Private poziom, punkty As Integer
    ''' <summary>
    ''' Counts Timer2 ticks since Timer2 was last started. Timer2_Tick resets it to 0 when it
    ''' reaches 5, so each restart waits the full five ticks.
    ''' </summary>
    Private Timer2_ttik As Integer = 0
    ''' <summary>
    ''' Like data_najwiekszaZBazy and poziommax, this is only handed to
    ''' Wykresy_postepu_Class.na_loadzie when a run ends with a positive score. This class never
    ''' reads these fields itself.
    ''' </summary>
    Private zapamietywanie_liczb_Daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date

    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private poziommax As Integer = 0

    'koncowy panel komunikaty
    Private lewel, kontroler As Integer
    ''' <summary>
    ''' The summary panel and its three labels are filled and shown by createEndPanel, once per run.
    ''' </summary>
    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label

    'pytanie czy to nie jest za lekkie  zadanie
    Private _label As New Label
    ''' <summary>
    ''' The question label and the Tak/Nie buttons are built once by createPanel and reused for
    ''' later questions. Because of that, their Click handlers are attached only once.
    ''' </summary>
    Private _buttonTak As New Button
    Private _buttonNie As New Button

    Private koncentrator As Boolean = True 'abysmy wiedzieli czy juz raz zadalismy to pytanie
    Private panel_odpowiedzi As New Panel
    ''' <summary>
    ''' Handles this control's own Resize and, through the AddHandler in ParentChanged, the parent's
    ''' Resize too. A change in either size makes the control refill the parent again.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Stretches the control over the parent's whole client area with Left at 0; Top is left
    ''' unchanged. With no parent it does nothing, so an unattached control keeps its designer size.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent Is Nothing = False Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If

    End Sub
    ''' <summary>
    ''' Moves the Resize subscription from the previous parent to the new one, so a former parent
    ''' can no longer resize this control. It then sizes to the new parent at once instead of
    ''' waiting for that parent's next resize.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Starts a run. Call it after the control has its final width, because Panel3 is centred from
    ''' Me.Width here. punkty is assigned, not added to, so each run starts its total fresh. Panel6
    ''' goes back to the origin, so the 120-tick countdown starts in full.
    ''' </summary>
    Public Sub start(ByVal poz As Integer)
        poziom = poz
        ' Points per round are floor(level/10) + 1 + (level - 10*floor(level/10)): the tens count
        ' plus one plus the units digit. For level 23 that is 2 + 1 + 3 = 6. For level 10 it is 1
        ' + 1 + 0 = 2, fewer than level 9's 0 + 1 + 9 = 10.
        punkty = Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
        Label2.Text = punkty
        Label3.Text = poziom

        ' Regenerates Panel3 for the level with the fixed argument 30. Refresh_me and both answer
        ' handlers make the same call, so any change here must be repeated there.
        poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Panel3, 30, poziom)
        ' Width grows by 4*13 = 52 pixels for each level above 1: level 1 gives 221 and level 3
        ' gives 221 + 2*52 = 325. The same expression appears in Refresh_me and both answer
        ' handlers.
        Panel3.Width = 221 + (poziom - 1) * 4 * 13
        Panel6.Location = New Point(0, 0)

        ' Centres Panel3 horizontally in the control's current width and keeps its existing
        ' vertical position.
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)
        Panel3.Visible = True
        Timer1.Start()
        Timer2.Start()
    End Sub
    ''' <summary>
    ''' Each tick moves Panel6 one pixel left. Panel6 is reset only in start and when the run ends,
    ''' so the 120-tick budget covers every round of a run. It pauses only while Timer1 is stopped
    ''' for the level question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim point = New Point
        point = Panel6.Location
        point.X -= 1
        Panel6.Location = point

        ' After 120 ticks the run ends. Panel3 is disabled first so no further input reaches it
        ' while the results are credited.
        If point.X <= -120 Then
            Panel3.Enabled = False
            Panel6.Location = New Point(0, 0)

            ' Only the first open form is credited, checked in the order dzien1 to dzien10, then
            ' losowe_treningi, through Visual Basic's default form instances. If none is open,
            ' nothing is credited but the summary still appears. The eleven branches differ only
            ' in the form, so a change must be copied into each.
            If Application.OpenForms.OfType(Of dzien1).Any Then
                ' A positive total is added to punkty_suma and ListaPunktow and sent to
                ' Wykresy_postepu_Class. Otherwise only a 0 is appended to ListaPunktow, which
                ' still gives the exercise one entry, and no progress calls are made.
                If punkty > 0 Then
                    dzien1.punkty_suma += punkty
                    dzien1.ListaPunktow.Add(punkty)
                    dzien1.Label3.Text = dzien1.punkty_suma
                    ' MaksymalnaIloscPkt is read before na_loadzie and na_exicie run. na_loadzie
                    ' runs first with data_najwiekszaZBazy, and na_exicie then receives that same
                    ' field along with the score and the final level.
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien1.punkty_suma += 0
                    dzien1.Label3.Text = dzien1.punkty_suma
                    dzien1.ListaPunktow.Add(0)

                End If
                ' Enables the host form's PictureBox2 with the nastepnecwi_nm image, stretched to
                ' fit.
                dzien1.PictureBox2.Enabled = True
                dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
                If punkty > 0 Then
                    dzien2.punkty_suma += punkty
                    dzien2.ListaPunktow.Add(punkty)
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.ListaPunktow.Add(0)

                End If
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
                If punkty > 0 Then
                    dzien3.punkty_suma += punkty
                    dzien3.ListaPunktow.Add(punkty)
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien3.punkty_suma += 0
                    dzien3.Label3.Text = dzien3.punkty_suma
                    dzien3.ListaPunktow.Add(0)

                End If
                dzien3.PictureBox2.Enabled = True
                dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien4).Any Then
                If punkty > 0 Then
                    dzien4.punkty_suma += punkty
                    dzien4.ListaPunktow.Add(punkty)
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien4.punkty_suma += 0
                    dzien4.Label3.Text = dzien4.punkty_suma
                    dzien4.ListaPunktow.Add(0)

                End If
                dzien4.PictureBox2.Enabled = True
                dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien5).Any Then
                If punkty > 0 Then
                    dzien5.punkty_suma += punkty
                    dzien5.ListaPunktow.Add(punkty)
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien5.punkty_suma += 0
                    dzien5.Label3.Text = dzien5.punkty_suma
                    dzien5.ListaPunktow.Add(0)

                End If
                dzien5.PictureBox2.Enabled = True
                dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
                If punkty > 0 Then
                    dzien6.punkty_suma += punkty
                    dzien6.ListaPunktow.Add(punkty)
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien6.punkty_suma += 0
                    dzien6.Label3.Text = dzien6.punkty_suma
                    dzien6.ListaPunktow.Add(0)

                End If
                dzien6.PictureBox2.Enabled = True
                dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien7).Any Then
                If punkty > 0 Then
                    dzien7.punkty_suma += punkty
                    dzien7.ListaPunktow.Add(punkty)
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien7.punkty_suma += 0
                    dzien7.Label3.Text = dzien7.punkty_suma
                    dzien7.ListaPunktow.Add(0)

                End If
                dzien7.PictureBox2.Enabled = True
                dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
                If punkty > 0 Then
                    dzien8.punkty_suma += punkty
                    dzien8.ListaPunktow.Add(punkty)
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien8.punkty_suma += 0
                    dzien8.Label3.Text = dzien8.punkty_suma
                    dzien8.ListaPunktow.Add(0)

                End If
                dzien8.PictureBox2.Enabled = True
                dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
                If punkty > 0 Then
                    dzien9.punkty_suma += punkty
                    dzien9.ListaPunktow.Add(punkty)
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien9.punkty_suma += 0
                    dzien9.Label3.Text = dzien9.punkty_suma
                    dzien9.ListaPunktow.Add(0)

                End If
                dzien9.PictureBox2.Enabled = True
                dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
                If punkty > 0 Then
                    dzien10.punkty_suma += punkty
                    dzien10.ListaPunktow.Add(punkty)
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    dzien10.punkty_suma += 0
                    dzien10.Label3.Text = dzien10.punkty_suma
                    dzien10.ListaPunktow.Add(0)

                End If
                dzien10.PictureBox2.Enabled = True
                dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                If punkty > 0 Then
                    losowe_treningi.punkty_suma += punkty
                    losowe_treningi.ListaPunktow.Add(punkty)
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_ZdaniaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_ZdaniaRoz", poziom)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_ZdaniaRoz"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)

                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            ' The summary is shown before Panel3 is cleared. Both timers are then stopped, so
            ' neither fires again until start is called.
            createEndPanel()
            Panel3.Controls.Clear()
            Timer1.Stop()
            Timer2.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Delays each round's TworzMigotka call: after the fifth tick since Timer2 was started, it
    ''' stops Timer2 and calls zaslonka_2.TworzMigotka on Panel3 with 30 and 2, once per start.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick


        Timer2_ttik += 1
        If Timer2_ttik = 5 Then
            Timer2.Stop()
            zaslonka_2.TworzMigotka(Panel3, 30, 2)
            ' Resetting here means the next Timer2.Start, from Refresh_me or an answer handler,
            ' counts from zero again.
            Timer2_ttik = 0
        End If
    End Sub
    ''' <summary>
    ''' Builds the results box centred in the control. The score label shows the session total
    ''' punkty between "Zdobyłeś:" and "punktów". It is called once per run from Timer1_Tick, after
    ''' the total has been credited.
    ''' </summary>
    Private Sub createEndPanel()

        Panel3.Enabled = False
        With panel_odpowiedzi2
            .Size = New Size(298, 193)
            ' Centres the 298 by 193 box in the control's current size; for example, an
            ' 800-pixel-wide control places it at x = 251.
            .Location = New Point((Me.Width - 298) / 2, (Me.Height - 193) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(240, 240, 240)
        End With
        Me.Controls.Add(panel_odpowiedzi2)

        With _label11
            .Text = "Zdobyłeś:"
            .Location = New Point(18, 12)
            .Size = New Size(151, 33)
            .ForeColor = Color.FromArgb(100, 100, 100)
            .Font = New Font("Arial", 21, FontStyle.Bold)
        End With
        panel_odpowiedzi2.Controls.Add(_label11)

        With _label22
            .Text = punkty.ToString
            .Location = New Point(30, 66)
            .AutoSize = True
            .ForeColor = Color.FromArgb(255, 128, 128)
            .Font = New Font("Arial", 48, FontStyle.Bold)
        End With
        panel_odpowiedzi2.Controls.Add(_label22)

        With _label33
            .Text = "punktów"
            .Location = New Point(154, 141)
            .Size = New Size(150, 31)
            .ForeColor = Color.FromArgb(100, 100, 100)
            .Font = New Font("Arial", 20, FontStyle.Bold)
        End With
        panel_odpowiedzi2.Controls.Add(_label33)
        ' BringToFront keeps the summary above Panel3 and the other designer controls that share
        ' Me.Controls.
        panel_odpowiedzi2.BringToFront()
    End Sub
    ''' <summary>
    ''' Shows the level question. The first call builds the label and both buttons and attaches
    ''' their Click handlers, then sets koncentrator to False. Later calls clear the panel and add
    ''' the same three controls back. That way the handlers are never attached twice, which would
    ''' run the answer logic twice per click.
    ''' </summary>
    Private Sub createPanel()
        'pierwszy raz gdy zajdzie taka potrzeba
        With panel_odpowiedzi
            .Size = New Size(397, 162)
            ' The box is recentred on every call, so the question stays centred if the control was
            ' resized since the previous question.
            .Location = New Point((Me.Width - 397) / 2, (Me.Height - 162) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(240, 240, 240)
        End With
        Me.Controls.Add(panel_odpowiedzi)

        If koncentrator = True Then
            'pierwszy raz
            With _label
                .Text = "Czy litery były czytelne ??"
                .Location = New Point(36, 31)
                .Size = New Size(310, 29)
                .ForeColor = Color.FromArgb(100, 100, 100)
                .Font = New Font("Arial", 18, FontStyle.Bold)
            End With
            panel_odpowiedzi.Controls.Add(_label)

            With _buttonNie
                .Location = New Point(11, 87)
                .Text = "Nie, muszę jeszcze trochę poćwiczyć"
                .Size = New Size(155, 62)
            End With
            panel_odpowiedzi.Controls.Add(_buttonNie)
            AddHandler _buttonNie.Click, AddressOf ButtonNie_Click

            With _buttonTak
                .Location = New Point(219, 87)
                .Text = "Tak , chce zwiększyć poziom trudności"
                .Size = New Size(165, 62)
            End With
            panel_odpowiedzi.Controls.Add(_buttonTak)
            AddHandler _buttonTak.Click, AddressOf ButtonTak_Click
            koncentrator = False
        Else
            'uzywanie istniejacego
            panel_odpowiedzi.Visible = True
            panel_odpowiedzi.Controls.Clear()
            panel_odpowiedzi.Controls.Add(_label)
            panel_odpowiedzi.Controls.Add(_buttonTak)
            panel_odpowiedzi.Controls.Add(_buttonNie)
        End If
        panel_odpowiedzi.BringToFront()
    End Sub
    ''' <summary>
    ''' Called from outside after each finished round. kontroler starts at 0: the first two calls (0
    ''' and 1) build a new round and add points. The third call (2) stops Timer1 and asks the level
    ''' question. kontroler is never reset in this class, so every later call asks the question
    ''' again.
    ''' </summary>
    Public Sub Refresh_me()
        Panel3.Visible = False
        ' Existing TableLayoutPanel children are disposed and not just removed. The ToList
        ' snapshot is needed because disposing a child removes it from Panel3.Controls during the
        ' loop.
        For Each tabela As TableLayoutPanel In Panel3.Controls.OfType(Of TableLayoutPanel)().ToList()
            tabela.Dispose()
        Next
        Panel3.Controls.Clear()

        ' Panel3 stays hidden and empty in this branch until an answer handler regenerates it.
        If kontroler = 2 Then
            Timer1.Stop()
            createPanel()
            ' Focus goes to the Tak button, so a key press that clicks the focused button chooses
            ' to raise the level.
            _buttonTak.Focus()
            _buttonTak.Select()
        Else
            kontroler += 1
            poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Panel3, 30, poziom)

            Panel3.Width = 221 + (poziom - 1) * 4 * 13
            Label3.Text = poziom
            ' Adds one round's points at the unchanged level to the running total; at level 23,
            ' six more points.
            punkty += Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
            Label2.Text = punkty.ToString
            Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)

            Panel3.Visible = True
            ' Only Timer2 is restarted. Timer1 has kept running through this round, so the
            ' countdown continues without a break.
            Timer2.Start()
        End If

    End Sub

    ''' <summary>
    ''' Raises the level by one and scores the new round at that level, so going from 9 to 10 adds 2
    ''' points, not 10. It restarts Timer1, which Refresh_me stopped. Panel6 is not reset, so the
    ''' countdown resumes where it paused.
    ''' </summary>
    Private Sub ButtonTak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Under Mono the hidden answer buttons can still take a key press once the panel is gone.
        If Not panel_odpowiedzi.Visible Then Exit Sub
        panel_odpowiedzi.Visible = False

        poziom += 1
        Label3.Text = poziom
        punkty += Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
        Label2.Text = punkty.ToString
        ' Panel3 is regenerated at the new level, and its width and centring are recomputed,
        ' because the level changed.
        poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Panel3, 30, poziom)

        Panel3.Width = 221 + (poziom - 1) * 4 * 13
        Label3.Text = poziom
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)

        Panel3.Visible = True
        Timer2.Start()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Same resume path as ButtonTak_Click but keeps the current level, so at level 9 the next
    ''' round adds 10 points. Timer1 resumes with Panel6 where it paused.
    ''' </summary>
    Private Sub ButtonNie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Under Mono the hidden answer buttons can still take a key press once the panel is gone.
        If Not panel_odpowiedzi.Visible Then Exit Sub
        panel_odpowiedzi.Visible = False

        Label3.Text = poziom
        punkty += Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
        Label2.Text = punkty.ToString
        poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Panel3, 30, poziom)

        Panel3.Width = 221 + (poziom - 1) * 4 * 13
        Label3.Text = poziom
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)

        Panel3.Visible = True
        Timer1.Start()
        Timer2.Start()
    End Sub

    Private Sub dzien1_zadanie4_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub
End Class
