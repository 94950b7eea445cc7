' A timed word-reading drill: start generates a set of words on Panel3 and starts two timers.
' Timer1 slides Panel6 left one pixel per tick as a shared time bar, and Timer2 starts the flicker
' effect after five ticks. Refresh_me pauses both timers and shows a yes/no panel. Either answer
' clears the words, adds points, builds a new set (one level higher for yes) and resumes the
' timers. When Panel6 reaches -120, the total points go to the first open host form, an end panel
' shows the score, and the control keeps itself sized to its parent's client area throughout.
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' All rounds of one training share poziom, punkty, jednostka and the Panel6 position; only
''' Timer1_Tick ends the training and resets Panel6.
''' </summary>
Public Class dzien1_zadanie3
    ''' <summary>
    ''' Kept so ParentChanged can detach from the previous parent's Resize event; without it an old
    ''' parent would keep resizing this control.
    ''' </summary>
    Dim _lastParent As Control                              'zmienna przechowująca właściciela zaslonki
    Dim liniaTrzySlowa As New LiniaItrzySlowa_Class         'zmienna przechowująca objekt generatora słów
    Dim kas As Boolean = False                              'zmienna przechowująca  informację o stanie generatora słów
    Public szerokosc_okna As Integer                        'zmienna przechowująca szerokość okna
    Dim zaslonka_2 As New zaslonka_2                        'obiekt przechowywujący zaslonke
    Dim poziom As Integer                                   'zmienna przechowywująca numer poziomu
    Dim jednostka As Integer                                'zmienna przechowywujca szerokość jednego słowa
    Dim licznik As Integer = 1                              'zmienna do sterowania migotaniem
    ''' <summary>
    ''' Set for the first round in start and increased by every answer, so at the end it is the
    ''' running total for the whole training.
    ''' </summary>
    Dim punkty As Integer = 0                               'zmienna z punktami uzyskanymi w danym treningu 
    Dim liczbyLitery As Boolean                             'zmienna przechowująca typ slow(liczby, litery), potrzebna do sterowania migotaniem
    ''' <summary>
    ''' Counts Timer2 ticks toward the flicker start; it is not reset when Timer1_Tick or Refresh_me
    ''' stops Timer2 early, so the next start continues from the partial count.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0                          'zmienna licznika Tickow Timera2
    Dim _label As New Label                                 'kontener na napisy z panelu odpowiedzi
    Dim _buttonTak As New Button                            'przycisk "TAK"    
    Dim _buttonNie As New Button                            'przycisk "NIE"    
    ''' <summary>
    ''' Stays True until the first createPanel call, so the answer handlers are attached only once
    ''' and one click never runs twice.
    ''' </summary>
    Dim koncentrator As Boolean = True                      'zmienna pamietajaca czy dany panel odpowiedzi istnieje, zmienna potrzebna tylko przy budowaniu panelu
    Dim panel_odpowiedzi As New Panel                       'panel odpowiedzi
    Dim zapamietywanie_liczb_Daty As New List(Of Date) 'lista Dat prób wykonania tego treningu z bazy
    Dim data_najwiekszaZBazy As Date                        'data próby wykonania tego treningu z najwieksza liczba punktow
    Dim poziommax As Integer = 0                            ' maksymalny poziom osigniety w jednym treningu
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class 'obiekt do wykresów
    Dim valey As Integer = 0
    Dim panel_odpowiedzi2 As New Panel
    Dim _label11 As New Label
    Dim _label22 As New Label
    Dim _label33 As New Label

    ''' <summary>
    ''' Handles this control's own Resize and also, through ParentChanged, the current parent's
    ''' Resize.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    Private Sub resizeToParentWidth()
        ' Without a parent nothing changes; once the size already matches the parent's client
        ' area, setting it again raises no further Resize, so the self-triggered loop stops.
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged
        ' Detach first so that only the current parent drives the size.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            ' Resize immediately as well, because the new parent may already differ in size and no
            ' Resize would come until it changes.
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub


    Public Sub start(ByVal poz As Integer)
        poziom = poz                                'przekazanie poziomu
        ' Points are the tens digit plus one plus the units digit of the level, e.g. level 23
        ' gives 2+1+23-20 = 6, level 5 gives 0+1+5 = 6, and level 10 gives 1+1+0 = 2.
        punkty = Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString
        Label3.Text = poziom

        ' Both widths come from the primary screen, not from this control, so they stay fixed if
        ' the window is resized.
        szerokosc_okna = Screen.PrimaryScreen.Bounds.Width                              'przypisanie szerokości okna
        ' Half the screen width split into 30 units, e.g. 1920 / 2 / 30 = 32.
        jednostka = Math.Floor(Screen.PrimaryScreen.Bounds.Width / 2 / 30)                      'szerokość jednego znaku
        ' One extra word every ten levels: levels 0 to 9 give 3 words, 10 to 19 give 4.
        Dim iloscWyrazow As Integer = Math.Floor(poziom / 10)
        liniaTrzySlowa.generujIloscWierszy(Panel3, 30, 3 + iloscWyrazow, poziom, jednostka, Panel3) 'generuje całe słowa na panelu
        kas = True                                                                      'ustawienie flagi
        ' Centring runs after generation so that it uses Panel3's width as generujIloscWierszy
        ' leaves it.
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)   'Przesuwam panel na środek ekrau
        Panel3.Visible = True                                                           'pokazuje panel

        ' Timer2 only waits out the delay before the flicker; Timer1 measures the whole training.
        Timer1.Start()                                  ' uruchamiam timer1
        Timer2.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Starting from X = 0 the training ends after 120 ticks; Panel6 is not reset between
        ' rounds, so every round uses up the same bar, and it only pauses while Refresh_me has
        ' Timer1 stopped.
        Dim point0 As New Point
        point0 = Panel6.Location
        point0.X -= 1
        Panel6.Location = point0
        If point0.X <= -120 Then
            Timer1.Stop()                                                                               'zatrzymanie timer1
            Timer2.Stop()
            ' Disabling Panel3 blocks further input on the words, and putting Panel6 back at (0,0)
            ' gives the next start the full length.
            Panel3.Enabled = False
            Panel6.Location = New Point(0, 0)
            ' Host forms are checked in this order and only the first open one receives the
            ' result; if none is open, nothing is recorded but the end panel is still shown.
            If Application.OpenForms.OfType(Of dzien1).Any Then
                ' With no points, a 0 is recorded and the chart calls na_loadzie and na_exicie are
                ' skipped; the best score is still appended so each host list keeps one entry per
                ' exercise.
                If punkty > 0 Then
                    My.Forms.dzien1.punkty_suma += punkty
                    My.Forms.dzien1.Label3.Text = My.Forms.dzien1.punkty_suma
                    ' The best stored score is read before na_exicie receives this training's
                    ' points, so it reflects earlier attempts only.
                    My.Forms.dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    ' na_loadzie is given the date list, best-date and max-level fields before
                    ' na_exicie reads data_najwiekszaZBazy, so keep the two calls in this order.
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien1.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien1.punkty_suma += 0
                    My.Forms.dzien1.Label3.Text = My.Forms.dzien1.punkty_suma
                    My.Forms.dzien1.ListaPunktow.Add(0)
                End If

                ' Enables the host's next-exercise picture with its image only once this exercise
                ' has finished.
                My.Forms.dzien1.PictureBox2.Enabled = True
                My.Forms.dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
                If punkty > 0 Then

                    My.Forms.dzien2.punkty_suma += punkty
                    My.Forms.dzien2.Label3.Text = My.Forms.dzien2.punkty_suma

                    My.Forms.dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien2.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien2.punkty_suma += 0
                    My.Forms.dzien2.Label3.Text = My.Forms.dzien2.punkty_suma
                    My.Forms.dzien2.ListaPunktow.Add(0)
                End If

                My.Forms.dzien2.PictureBox2.Enabled = True
                My.Forms.dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
                If punkty > 0 Then

                    My.Forms.dzien3.punkty_suma += punkty
                    My.Forms.dzien3.Label3.Text = My.Forms.dzien3.punkty_suma

                    My.Forms.dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien3.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien3.punkty_suma += 0
                    My.Forms.dzien3.Label3.Text = My.Forms.dzien3.punkty_suma
                    My.Forms.dzien3.ListaPunktow.Add(0)
                End If

                My.Forms.dzien3.PictureBox2.Enabled = True
                My.Forms.dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien4).Any Then
                If punkty > 0 Then

                    My.Forms.dzien4.punkty_suma += punkty
                    My.Forms.dzien4.Label3.Text = My.Forms.dzien4.punkty_suma

                    My.Forms.dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien4.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien4.punkty_suma += 0
                    My.Forms.dzien4.Label3.Text = My.Forms.dzien4.punkty_suma
                    My.Forms.dzien4.ListaPunktow.Add(0)
                End If

                My.Forms.dzien4.PictureBox2.Enabled = True
                My.Forms.dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien5).Any Then
                If punkty > 0 Then

                    My.Forms.dzien5.punkty_suma += punkty
                    My.Forms.dzien5.Label3.Text = My.Forms.dzien5.punkty_suma

                    My.Forms.dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien5.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien5.punkty_suma += 0
                    My.Forms.dzien5.Label3.Text = My.Forms.dzien5.punkty_suma
                    My.Forms.dzien5.ListaPunktow.Add(0)
                End If

                My.Forms.dzien5.PictureBox2.Enabled = True
                My.Forms.dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
                If punkty > 0 Then

                    My.Forms.dzien6.punkty_suma += punkty
                    My.Forms.dzien6.Label3.Text = My.Forms.dzien6.punkty_suma

                    My.Forms.dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien6.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien6.punkty_suma += 0
                    My.Forms.dzien6.Label3.Text = My.Forms.dzien6.punkty_suma
                    My.Forms.dzien6.ListaPunktow.Add(0)

                End If

                My.Forms.dzien6.PictureBox2.Enabled = True
                My.Forms.dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien7).Any Then
                If punkty > 0 Then

                    My.Forms.dzien7.punkty_suma += punkty
                    My.Forms.dzien7.Label3.Text = My.Forms.dzien7.punkty_suma

                    My.Forms.dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien7.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien7.punkty_suma += 0
                    My.Forms.dzien7.Label3.Text = My.Forms.dzien7.punkty_suma
                    My.Forms.dzien7.ListaPunktow.Add(0)
                End If

                My.Forms.dzien7.PictureBox2.Enabled = True
                My.Forms.dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
                If punkty > 0 Then

                    My.Forms.dzien8.punkty_suma += punkty
                    My.Forms.dzien8.Label3.Text = My.Forms.dzien8.punkty_suma

                    My.Forms.dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien8.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien8.punkty_suma += 0
                    My.Forms.dzien8.Label3.Text = My.Forms.dzien8.punkty_suma
                    My.Forms.dzien8.ListaPunktow.Add(0)
                End If

                My.Forms.dzien8.PictureBox2.Enabled = True
                My.Forms.dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
                If punkty > 0 Then

                    My.Forms.dzien9.punkty_suma += punkty
                    My.Forms.dzien9.Label3.Text = My.Forms.dzien9.punkty_suma

                    My.Forms.dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien9.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien9.punkty_suma += 0
                    My.Forms.dzien9.Label3.Text = My.Forms.dzien9.punkty_suma
                    My.Forms.dzien9.ListaPunktow.Add(0)
                End If

                My.Forms.dzien9.PictureBox2.Enabled = True
                My.Forms.dzien9.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
                If punkty > 0 Then

                    My.Forms.dzien10.punkty_suma += punkty
                    My.Forms.dzien10.Label3.Text = My.Forms.dzien10.punkty_suma

                    My.Forms.dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                    My.Forms.dzien10.ListaPunktow.Add(punkty)
                Else
                    My.Forms.dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.dzien10.punkty_suma += 0
                    My.Forms.dzien10.Label3.Text = My.Forms.dzien10.punkty_suma
                    My.Forms.dzien10.ListaPunktow.Add(0)
                End If

                My.Forms.dzien10.PictureBox2.Enabled = True
                My.Forms.dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                If punkty > 0 Then

                    My.Forms.losowe_treningi.punkty_suma += punkty
                    My.Forms.losowe_treningi.ListaPunktow.Add(punkty)
                    My.Forms.losowe_treningi.Label3.Text = My.Forms.losowe_treningi.punkty_suma
                    My.Forms.losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    Wykresy_postepu_Class.na_loadzie("PPW_SlowaRoz", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_SlowaRoz", poziom)
                Else
                    My.Forms.losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_SlowaRoz"))
                    My.Forms.losowe_treningi.punkty_suma += 0
                    My.Forms.losowe_treningi.Label3.Text = My.Forms.losowe_treningi.punkty_suma
                    My.Forms.losowe_treningi.ListaPunktow.Add(0)
                End If
                My.Forms.losowe_treningi.PictureBox2.Enabled = True
                My.Forms.losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                My.Forms.losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' Built after the host form is updated, and it shows the final punkty.
            createEndPanel()                                                                    'tworze panel keonczacy

            ' Removes the words without disposing them, unlike usunSlowaZPanelu3.
            Panel3.Controls.Clear()                                                             'czyszczenie kontrolek na panelu
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick  'uruchomienie migotania
        ' Five ticks of Timer2 after each start, the flicker is created once and Timer2 stops
        ' until the next round restarts it.
        Timer2_ttik += 1
        If Timer2_ttik = 5 Then
            Timer2.Stop()
            ' Resetting the counter afterwards makes every later round wait the same five ticks.
            zaslonka_2.TworzMigotka(Panel3, 30, 2)
            Timer2_ttik = 0                                 'reset kontrolki ticków
        End If
    End Sub


    ''' <summary>
    ''' Shows the centred yes/no panel. The label, buttons and handlers are built on the first call
    ''' only, and later calls reuse the same objects.
    ''' </summary>
    Private Sub createPanel()

        With panel_odpowiedzi
            .Size = New Size(397, 162)
            ' Centred on this control's current size, worked out again on every call.
            .Location = New Point((Me.Width - 397) / 2, (Me.Height - 162) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(240, 240, 240)

        End With
        ' Added on every call; the panel object stays the same.
        Me.Controls.Add(panel_odpowiedzi)
        If koncentrator = True Then

            With _label
                .Text = "Czy słowa były czytelne ??"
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

            koncentrator = False                                'blokada dostępu do konstruktora panelu odpowiedzi
        Else
            panel_odpowiedzi.Visible = True
            panel_odpowiedzi.Controls.Clear()
            panel_odpowiedzi.Controls.Add(_label)
            panel_odpowiedzi.Controls.Add(_buttonTak)
            panel_odpowiedzi.Controls.Add(_buttonNie)
        End If
        ' Brought to the front so it sits above Panel3 and the other panels.
        panel_odpowiedzi.BringToFront()


    End Sub

    ''' <summary>
    ''' Yes answer: moves one level up, adds that level's points and starts a new round.
    ''' </summary>
    Private Sub ButtonTak_Click(sender As Object, e As EventArgs)   'kliknięcie przycisku TAK odpowiedzi
        ' Under Mono the hidden answer buttons can still take a key press once the panel is gone.
        If Not panel_odpowiedzi.Visible Then Exit Sub

        panel_odpowiedzi.Visible = False
        Panel3.Visible = False
        usunSlowaZPanelu3()
        ' The level rises before points are added, so the new level is scored, e.g. 9 to 10 adds
        ' 1+1+0 = 2 points, while staying at 9 would add 10.
        poziom += 1
        Label3.Text = poziom
        punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString

        Dim hm As Integer
        hm = Math.Floor(poziom / 10)
        ' The word count follows the new level, so reaching 10 raises it from 3 to 4.
        liniaTrzySlowa.generujIloscWierszy(Panel3, 30, 3 + hm, poziom, jednostka, Panel3)
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)

        Panel3.Visible = True
        ' Timer1 resumes from the Panel6 position where Refresh_me paused it.
        Timer1.Start()
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' No answer: keeps the level, adds its points again and starts a new round with the same word
    ''' count.
    ''' </summary>
    Private Sub ButtonNie_Click(sender As Object, e As EventArgs)   'kliknięcie przycisku NIE odpowiedzi
        ' Under Mono the hidden answer buttons can still take a key press once the panel is gone.
        If Not panel_odpowiedzi.Visible Then Exit Sub

        panel_odpowiedzi.Visible = False
        Panel3.Visible = False
        usunSlowaZPanelu3()
        Label3.Text = poziom
        ' The same level adds the same amount each round, e.g. level 5 adds 6 points per answer.
        punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString

        Dim hm As Integer
        hm = Math.Floor(poziom / 10)
        liniaTrzySlowa.generujIloscWierszy(Panel3, 30, 3 + hm, poziom, jednostka, Panel3)

        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)

        Panel3.Visible = True
        Timer1.Start()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Empties Panel3 before a new round. Only TableLayoutPanel children are disposed; any other
    ''' control is just detached.
    ''' </summary>
    Private Sub usunSlowaZPanelu3()                                  'usuwa i zwalnia stare kontrolki z panelu
        ' The array size is Count - 1, so with no controls this is an empty array and the loop
        ' does nothing.
        Dim stare(Panel3.Controls.Count - 1) As Control
        ' The controls are copied out first because clearing Panel3 while looping over
        ' Panel3.Controls would change the collection being read.
        Panel3.Controls.CopyTo(stare, 0)
        Panel3.Controls.Clear()
        For Each c As Control In stare
            If TypeOf c Is TableLayoutPanel Then c.Dispose()    'zasłonka zostaje, używa jej zaslonka_2
        Next
    End Sub

    ''' <summary>
    ''' Pauses both timers, so the time bar and flicker delay hold while the question is open, then
    ''' shows the answer panel.
    ''' </summary>
    Public Sub Refresh_me()
        Timer1.Stop()
        Timer2.Stop()

        createPanel()

        ' Focus goes to the yes button, so pressing Enter answers yes by default.
        _buttonTak.Focus()
        _buttonTak.Select()
    End Sub


    ''' <summary>
    ''' Shows the final score in a centred panel over the words. Each call adds the three labels
    ''' again with new fonts, using the punkty value at call time.
    ''' </summary>
    Private Sub createEndPanel()

        Panel3.Enabled = False
        With panel_odpowiedzi2
            .Size = New Size(298, 193)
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
            ' AutoSize lets the large score label grow to fit the number of digits.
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
        panel_odpowiedzi2.BringToFront()

    End Sub

    ''' <summary>
    ''' Centres Panel14 horizontally once on load, using the width at that moment; later resizes do
    ''' not move it again.
    ''' </summary>
    Private Sub dzien1_zadanie3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel14.Location = New Point((Me.Width - Panel14.Width) / 2, Panel14.Location.Y)

    End Sub
End Class
