''' <summary>
''' Runs a timed memory-board exercise that scales itself to its parent. Load derives a shrink
''' factor proc and caps how many 75-pixel cells fit. Start then sizes and centres Panel3 for a
''' level, has cwiczenie9_pam_memory_Class build the board, and starts Timer1, which slides Panel2
''' left one pixel per tick as a countdown. RefreshPanel marks the board green, and Timer2 then
''' builds the next level through generujnowa, advancing the shared lewel. When Panel2 reaches -120,
''' the floored score is recorded in the first open host form found, and an overlay with the result
''' is shown. Load must run before start, because start reads the cell caps that Load sets.
''' </summary>
Public Class TechnikiPamieciowe_memory


    ''' <summary>
    ''' Remembers the parent whose Resize event is hooked, so the handler can be removed from it
    ''' when the control moves.
    ''' </summary>
    Private _lastParent As Control
    Private wysokoscEkranu As Integer
    Private szerokoscEkranu As Integer
    Private iloscwierszy As Integer
    Private ilosckolumn As Integer
    Private poziommax As Integer = 0
    Private _lewel As Integer
    ''' <summary>
    ''' Current level: start sets it, generujnowa adds one to it, and Timer1 passes it when saving
    ''' the result.
    ''' </summary>
    Private lewel As Integer
    Private cwiczenie9_pam_memory_Class As New cwiczenie9_pam_memory_Class
    Public najwiecejPunktow As Integer = 0
    Dim data_najwiekszaZBazy As Date
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim dzialania_matematyczne_Daty As New List(Of DateTime)
    ''' <summary>
    ''' Grid caps computed in Load; they stay 0 until Load has run.
    ''' </summary>
    Dim maksymalnaIloscWierwszy As Integer
    Dim maksymalnaIloscKolumna As Integer
    ''' <summary>
    ''' Scale factor for cell size; it stays 1 unless Load finds the control smaller than 1100 by
    ''' 680.
    ''' </summary>
    Dim proc As Double = 1
    Dim Resizer As New Resizer
    Dim zwernas As Boolean = True
    Dim kontroler As Integer = 0
    ''' <summary>
    ''' A single panel reused by createEndPanel, which places it on a new overlay each time.
    ''' </summary>
    Dim panel_odpowiedzi2 As New Panel
    Dim _label_11 As New System.Windows.Forms.Label
    Dim _label_22 As New System.Windows.Forms.Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    Dim _label_33 As New System.Windows.Forms.Label


    'ZMIANA ROZMIARU
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The same handler serves this control's own Resize and the parent's Resize, so either
        ' event refits the control to the parent.
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Fills the parent's client area; Left is reset to 0, but Top is left unchanged.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles MyBase.ParentChanged
        ' Unhooks the old parent first, so a parent the control has left can no longer resize it.
        If (_lastParent IsNot Nothing) Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fits the control at once instead of waiting for the new parent's next Resize.
            Me.resizeToParentWidth()
        End If
    End Sub
    '-------------------------------------

    Private Sub TechnikiPamieciowe_memory_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'JEŚLI EKRAN JEST MNIEJSZY NIZ minimalna
        If Me.Width < 1100 Or Me.Height < 680 Then
            If Me.Width < 1100 And Me.Height < 680 Then
                ' When both sides are too small, the smaller ratio is used. For example, 880 wide
                ' (0.8) and 612 high (0.9) gives proc 0.8.
                If Me.Width / 1100 <= Me.Height / 680 Then
                    proc = Me.Width / 1100
                Else
                    proc = Me.Height / 680
                End If
            Else
                ' When only one side is too small, that side alone sets proc; for example, 1320
                ' wide by 544 high gives 544 / 680 = 0.8.
                If Me.Width < 1100 Then
                    proc = Me.Width / 1100
                Else
                    proc = Me.Height / 680
                End If
            End If
            ' Control scaling happens only inside this branch, so at 1100 by 680 or larger every
            ' control keeps its designed size.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, proc, proc, False)
        End If


        '----ustawiam plansze----
        Panel1.Location = New Point(10, Me.Height - 5 - Panel1.Height)
        Panel7.Location = New Point(2, 2)
        ' Panel14 is aligned to the right edge, 10 px in, at the same height as Panel1 in the
        ' bottom-left corner.
        Panel14.Location = New Point(Me.Width - 10 - Panel14.Width, Panel1.Location.Y)
        ' Lets pending messages run before the panel positions are read below.
        Application.DoEvents()
        ' This reduces to Panel1.Y minus Panel3.Y, the space from the board's top down to the
        ' bottom panel.
        wysokoscEkranu = Me.Height - Panel3.Location.Y - (Me.Height - Panel1.Location.Y)
        szerokoscEkranu = Me.Width

        ' Proc cancels out, so the cap is floor(Width / 75); for example, 880 wide allows 11
        ' columns.
        maksymalnaIloscKolumna = Math.Floor(Me.Width / (75 * proc) * proc)
        ' Keeps 85 px above the board; for example, Panel1 at Y 600 gives floor(515 / 75) = 6
        ' rows.
        maksymalnaIloscWierwszy = Math.Floor((Panel1.Location.Y - 85) / (75 * proc) * proc)
    End Sub

    ''' <summary>
    ''' Begins a session at the given level and also starts the countdown.
    ''' </summary>
    Sub start(ByVal poziom As Integer)
        Application.DoEvents()
        ' The board is hidden while its old cells are cleared, so a half-removed board is never
        ' drawn.
        Panel3.Visible = False
        Application.DoEvents()
        Panel3.Controls.Clear()
        ' Puts the countdown bar back at x = 0, which gives the full 120 ticks.
        Panel2.Location = New Point(0, 0)

        lewel = poziom
        Panel3.Enabled = True
        ' The grid grows with level: rows are 2 + floor(level / 3) and columns are 3 + floor(level
        ' / 2); level 5 gives 3 rows and 5 columns.
        Dim iloscwierszy As Integer = 2 + Math.Floor(lewel / 3)
        Dim ilosckolumn As Integer = 3 + Math.Floor(lewel / 2)


        ' The cap is applied before rounding to an even number, so an odd cap such as 7 also ends
        ' as 6.
        If iloscwierszy > maksymalnaIloscWierwszy Then
            iloscwierszy = maksymalnaIloscWierwszy
        End If
        ' An odd row count is rounded down, so level 5 ends at 2 by 5; with even rows, rows times
        ' columns is always even.
        If iloscwierszy Mod 2 <> 0 Then
            iloscwierszy = Math.Floor(iloscwierszy / 2) * 2
        End If
        If ilosckolumn > maksymalnaIloscKolumna Then
            ilosckolumn = maksymalnaIloscKolumna
        End If

        ' The score and the message flag are cleared before the new board is built.
        cwiczenie9_pam_memory_Class.punkty = 0
        cwiczenie9_pam_memory_Class.msg = False
        Label11.Text = "0"

        ' Each cell is 75 * proc pixels plus a 10 px margin; for example, 5 columns at proc 0.8
        ' give 5 * 60 + 10 = 310.
        Panel3.Size = New Size(ilosckolumn * (75 * proc) + 10, iloscwierszy * (75 * proc) + 10)
        ' Centred across the width, and centred vertically in the space above Panel1 with a 3 px
        ' offset.
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, ((Panel1.Location.Y - Panel3.Height - 6) / 2) + 3)
        Panel3.BackColor = Color.FromArgb(100, 85, 164, 235)
        Application.DoEvents()
        cwiczenie9_pam_memory_Class.wygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, poziom, Label11, proc)
        Application.DoEvents()
        Panel3.Visible = True
        ' Only start runs Timer1, so one countdown covers every board that generujnowa adds in the
        ' session.
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' The green colour marks a finished board until Timer2's first tick replaces the board.
    ''' </summary>
    Sub refreshPanel()


        Panel3.BackColor = Color.YellowGreen
        Timer2.Start()


    End Sub


    ''' <summary>
    ''' Each tick moves Panel2 left by 1 px; since start puts it at 0, the session lasts 120 timer
    ''' intervals.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim panel_location As Point = New Point

        panel_location = Panel2.Location
        panel_location.X = panel_location.X - 1
        Panel2.Location = panel_location

        If panel_location.X <= -120 Then

            Timer1.Stop()
            ' The overlay is built before the score is sent to a host form.
            createEndPanel()

            ' Host forms are checked in this order, and only the first open one gets the score; if
            ' none is open, only the overlay appears.
            If Application.OpenForms().OfType(Of losowe_treningi).Any Then
                ' The score is floored; a result of 0 or below takes the Else branch, which adds 0
                ' and saves nothing to the progress data.
                If Math.Floor(cwiczenie9_pam_memory_Class.punkty) > 0 Then
                    losowe_treningi.punkty_suma += Math.Floor(cwiczenie9_pam_memory_Class.punkty)
                    losowe_treningi.ListaPunktow.Add(Math.Floor(cwiczenie9_pam_memory_Class.punkty))
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    ' The best stored score is read before na_exicie saves this run.
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    ' Na_loadzie and na_exicie are called in this order and both use
                    ' data_najwiekszaZBazy.
                    Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie9", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(cwiczenie9_pam_memory_Class.punkty), data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie9", lewel)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                    losowe_treningi.ListaPunktow.Add(0)
                End If

                ' Turns on the host form's next-exercise button now that the result is recorded.
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien17).Any Then
                If Math.Floor(cwiczenie9_pam_memory_Class.punkty) > 0 Then
                    dzien17.punkty_suma += Math.Floor(cwiczenie9_pam_memory_Class.punkty)
                    dzien17.ListaPunktow.Add(Math.Floor(cwiczenie9_pam_memory_Class.punkty))
                    dzien17.Label3.Text = dzien17.punkty_suma
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie9", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(cwiczenie9_pam_memory_Class.punkty), data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie9", lewel)

                Else
                    dzien17.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    dzien17.punkty_suma += 0
                    dzien17.Label3.Text = dzien17.punkty_suma
                    dzien17.ListaPunktow.Add(0)
                End If
                dzien17.PictureBox2.Enabled = True
                dzien17.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien17.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien2).Any Then
                If Math.Floor(cwiczenie9_pam_memory_Class.punkty) > 0 Then
                    dzien2.punkty_suma += Math.Floor(cwiczenie9_pam_memory_Class.punkty)
                    dzien2.ListaPunktow.Add(Math.Floor(cwiczenie9_pam_memory_Class.punkty))
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie9", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(cwiczenie9_pam_memory_Class.punkty), data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie9", lewel)
                Else
                    dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    dzien2.punkty_suma += 0
                    dzien2.Label3.Text = dzien2.punkty_suma
                    dzien2.ListaPunktow.Add(0)
                End If
                dzien2.PictureBox2.Enabled = True
                dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien26).Any Then
                If Math.Floor(cwiczenie9_pam_memory_Class.punkty) > 0 Then
                    dzien26.punkty_suma += Math.Floor(cwiczenie9_pam_memory_Class.punkty)
                    dzien26.ListaPunktow.Add(Math.Floor(cwiczenie9_pam_memory_Class.punkty))
                    dzien26.Label3.Text = dzien26.punkty_suma
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie9", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(cwiczenie9_pam_memory_Class.punkty), data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie9", lewel)
                Else
                    dzien26.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    dzien26.punkty_suma += 0
                    dzien26.Label3.Text = dzien26.punkty_suma
                    dzien26.ListaPunktow.Add(0)
                End If
                dzien26.PictureBox2.Enabled = True
                dzien26.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien26.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Application.OpenForms().OfType(Of dzien29).Any Then
                If Math.Floor(cwiczenie9_pam_memory_Class.punkty) > 0 Then
                    dzien29.punkty_suma += Math.Floor(cwiczenie9_pam_memory_Class.punkty)
                    dzien29.ListaPunktow.Add(Math.Floor(cwiczenie9_pam_memory_Class.punkty))
                    dzien29.Label3.Text = dzien29.punkty_suma
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_cwiczenie9", dzialania_matematyczne_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(Math.Floor(cwiczenie9_pam_memory_Class.punkty), data_najwiekszaZBazy, "Techniki_pamieciowe_cwiczenie9", lewel)
                Else
                    dzien29.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_cwiczenie9"))
                    dzien29.punkty_suma += 0
                    dzien29.Label3.Text = dzien29.punkty_suma
                    dzien29.ListaPunktow.Add(0)
                End If
                dzien29.PictureBox2.Enabled = True
                dzien29.PictureBox2.Image = My.Resources.nastepnecwi_nm
                dzien29.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' Stops further play on the board and resets the countdown bar for the next start.
            Panel3.Enabled = False
            Panel2.Location = New Point(0, 0)
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stops on its first tick, so Timer2 works as a single delay.
        Timer2.Stop()
        Panel3.Visible = False
        generujnowa()
    End Sub
    Private Sub generujnowa()
        Application.DoEvents()
        Panel3.Visible = False
        Application.DoEvents()
        Panel3.Controls.Clear()
        ' Moves up one level, using the same sizing rules as start, but keeps the score and does
        ' not restart Timer1, so points add up across boards.
        lewel = lewel + 1
        Panel3.Enabled = True
        Dim iloscwierszy As Integer = 2 + Math.Floor(lewel / 3)
        Dim ilosckolumn As Integer = 3 + Math.Floor(lewel / 2)


        If iloscwierszy > maksymalnaIloscWierwszy Then
            iloscwierszy = maksymalnaIloscWierwszy
        End If
        If iloscwierszy Mod 2 <> 0 Then
            iloscwierszy = Math.Floor(iloscwierszy / 2) * 2
        End If
        If ilosckolumn > maksymalnaIloscKolumna Then
            ilosckolumn = maksymalnaIloscKolumna
        End If
        Panel3.Size = New Size(ilosckolumn * (75 * proc) + 10, iloscwierszy * (75 * proc) + 10)
        Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, ((Panel1.Location.Y - Panel3.Height - 6) / 2) + 3)
        Panel3.BackColor = Color.FromArgb(100, 85, 164, 235)
        Application.DoEvents()
        cwiczenie9_pam_memory_Class.wygenerujPlansze(Panel3, iloscwierszy, ilosckolumn, lewel, Label11, proc)
        Application.DoEvents()
        Panel3.Visible = True
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' A single delay, then the move stored in shp is passed back to kontynuuj.
        Timer3.Stop()
        cwiczenie9_pam_memory_Class.kontynuuj(cwiczenie9_pam_memory_Class.shp)
    End Sub

    ''' <summary>
    ''' Covers the whole control with a semi-transparent black panel that holds the result box.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False
        Dim p As New Panel
        With p
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(p)

        With panel_odpowiedzi2
            .Size = New Size(276, 382)
            ' P is already docked at this point, so it has the control's size; for example, 1100
            ' wide puts the box at x = 412.
            .Location = New Point((p.Width - 276) / 2, (p.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        p.Controls.Add(panel_odpowiedzi2)
        ' Fills the box with the floored score and this exercise's key.
        DzienneCwiczenia_class.DodajTresc(Math.Floor(cwiczenie9_pam_memory_Class.punkty), panel_odpowiedzi2, "Techniki_pamieciowe_cwiczenie9")
        ' Places the overlay above the board and the other panels.
        p.BringToFront()

    End Sub

End Class
