' Runs one memory-counting exercise inside a host screen. start, or Button3 for later rounds,
' builds a random arrangement in Panel4_nieRes, and Timer1 then slides Panel8 left for 120 ticks
' before hiding it and building the answer table in Panel3 and Panel10. Button1 scores the answer
' boxes once the helper class has coloured them, and updates lives, points and whether the next
' round moves up a level. When lives run out, the score goes to whichever host form is open,
' dzien2 or losowe_treningi, and a results overlay covers the control. start relies on wielkosc,
' which is set in the Load handler.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class dzien2_liczeniewPamieci
    ''' <summary>
    ''' Parent whose Resize event is currently hooked, kept so the handler can be detached when the
    ''' control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Lives left in the session; start sets 3 and each failed round in Button1 takes one.
    ''' </summary>
    Dim zycia As Integer
    Dim poziom As Integer
    Dim liczenie_w_pamieci As New Liczenie_w_pamieci_Class
    ''' <summary>
    ''' Level divided by ten, rounded down: level 7 gives 0 and level 23 gives 2. It is passed to
    ''' the helper class and added to each correct answer's points.
    ''' </summary>
    Dim iloscelementowDoBankuOdpowiedzi As Integer = 0
    ''' <summary>
    ''' Largest side Panel4_nieRes may take, set in Load from the panel's smaller side; while it is
    ''' still 0 the arrangement panel gets size 0.
    ''' </summary>
    Dim wielkosc As Integer
    Dim zasoby As New Zasoby
    Public maksymalnyPoziom As Integer
    ''' <summary>
    ''' Running score across rounds; neither start nor Button3 resets it.
    ''' </summary>
    Dim punkty As Integer
    ''' <summary>
    ''' Whether Button3 moves to the next level; only a failed round that leaves lives sets it
    ''' False.
    ''' </summary>
    Dim awans As Boolean = True
    Dim Resizer As New Resizer
    Dim data_najwiekszaZBazy As DateTime
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0
    ''' <summary>
    ''' Handles both this control's own Resize and, through AddHandler, the parent's Resize, so the
    ''' control keeps filling the parent's client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    Private Sub resizeToParentWidth()
        If (Me.Parent IsNot Nothing) Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As System.EventArgs) Handles MyBase.ParentChanged
        ' Unhooks the old parent before hooking the new one, so a previous parent's resizes no
        ' longer drive this control.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If (Me.Parent IsNot Nothing) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If

    End Sub
    ''' <summary>
    ''' Starts a session at the given level with three lives; the arrangement size comes from the
    ''' level's last digit, and Timer1 ends the memorising phase.
    ''' </summary>
    Public Sub start(ByVal level As Integer)
        Panel1_nieRes.Visible = True
        Panel6.Visible = False
        zycia = 3
        Panel3.Controls.Clear()
        poziom = level
        iloscelementowDoBankuOdpowiedzi = Math.Floor(poziom / 10)
        Dim temp As Integer
        ' Levels 1 to 9 give temp 0 to 8; from 10 on temp is the last digit, so 23 gives 3 and 10
        ' gives 0 again with one more bank element.
        If poziom < 10 Then
            temp = poziom - 1
        Else
            temp = poziom - iloscelementowDoBankuOdpowiedzi * 10
        End If
        ' Each step of temp adds 160 pixels to the square's side, capped at wielkosc: temp 3 asks
        ' for 1120, and with wielkosc 600 the panel is 600 by 600.
        If (4 + temp) * 160 < wielkosc Then
            Panel4_nieRes.Size = New Size((4 + temp) * 160, (4 + temp) * 160)
            Panel4_nieRes.Location = New Point((Panel1_nieRes.Width - Panel4_nieRes.Width) / 2, (Panel1_nieRes.Height - Panel4_nieRes.Height) / 2)
        Else
            Panel4_nieRes.Size = New Size(wielkosc, wielkosc)
            Panel4_nieRes.Location = New Point((Panel1_nieRes.Width - Panel4_nieRes.Width) / 2, (Panel1_nieRes.Height - Panel4_nieRes.Height) / 2)
        End If
        liczenie_w_pamieci.TworzLosowyWyk(Panel4_nieRes, temp, iloscelementowDoBankuOdpowiedzi)
        Label3.Text = poziom.ToString
        Panel8.Location = New Point(0, 0)
        Timer1.Start()
    End Sub
    Private Sub dzien2_liczeniewPamieci_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Scales the control down against a 1100 by 680 base size when either side is smaller;
        ' larger sizes keep the designer layout.
        If (Me.Width < 1100 Or Me.Height < 680) Then
            Dim res As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                ' When both sides are too small, the smaller ratio is used, so the control fits both
                ' sides. Width 990 (0.9) and height 544 (0.8) give 0.8.
                If Me.Width / 1100 <= Me.Height / 680 Then
                    res = Me.Width / 1100
                Else
                    res = Me.Height / 680
                End If
            Else
                ' Only one side is short, so that side's ratio is used: width 880 gives 0.8.
                If Me.Width < 1100 Then
                    res = Me.Width / 1100
                Else
                    res = Me.Height / 680
                End If
            End If
            ' The same factor is used for both axes, so controls keep their proportions.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, res, res, False)
            Panel2.Location = New Point(5, Me.Height - 5 - Panel2.Height)
            Panel12.Location = New Point(2, 2)
            Panel5.Location = New Point((Me.Width - Panel5.Width - 5), Panel2.Location.Y)
            Panel14.Location = New Point(Me.Width - 10 - Panel5.Width - Panel14.Width, Panel2.Location.Y)

            Panel6.Size = New Size(Panel6.Width, Panel2.Location.Y - 6)
        End If
        Panel1_nieRes.Size = New Size(Me.Width, Panel2.Location.Y - 6)
        Panel1_nieRes.Location = New Point(0, 3)
        ' Processes pending window messages here, before the following lines read Panel6's size.
        Application.DoEvents()
        Panel6.Location = New Point((Me.Width - Panel6.Width) / 2, (Panel6.Height - 6) / 2 + 3)
        Panel3.Size = New Size(Panel6.Width - 10, (Panel6.Height - 20 - Button1.Height) / 2)
        Panel3.Location = New Point(5, 5)
        Panel10.Size = New Size(Panel6.Width - 10, (Panel6.Height - 20 - Button1.Height) / 2)
        Panel10.Location = New Point(5, 10 + Panel3.Height)
        ' The image counts are cleared before the list is regenerated; with 8 images the highest
        ' level is (8 - 3) * 10 - 1 = 49.
        zasoby.ilosci_obrazkiD0Liczenia_w_pamieci.Clear()
        zasoby.GenerujListeObrazkow()
        maksymalnyPoziom = (zasoby.obrazkiD0Liczenia_w_pamieci.Count - 3) * 10 - 1
        ' The smaller side of the panel becomes the square's side and the cap used by start and
        ' Button3.
        If Panel4_nieRes.Width > Panel4_nieRes.Height Then
            wielkosc = Panel4_nieRes.Height
        Else
            wielkosc = Panel4_nieRes.Width
        End If
        Panel4_nieRes.Size = New Size(wielkosc, wielkosc)
        Panel4_nieRes.Location = New Point((Panel1_nieRes.Width - Panel4_nieRes.Width) / 2, (Panel1_nieRes.Height - Panel4_nieRes.Height) / 2)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Each obiekt As Object In Panel10.Controls
            If TypeOf obiekt Is PictureBox Then
                ' Any answer PictureBox whose BackColor still compares equal to Nothing stops
                ' scoring with a message, and Button1 stays enabled.
                If obiekt.backcolor = Nothing Then
                    MsgBox("Nie ułożyłeś wszystkich elementów.")
                    Exit Sub
                End If
            End If
        Next
        Button1.Enabled = False
        ' sprawdz colours the answer boxes; below, every LightGreen box adds one to goodans and
        ' any other colour subtracts one.
        liczenie_w_pamieci.sprawdz(Panel10)
        Dim goodans As Integer = 0
        Dim punktyWyliczone As Integer = 0
        For Each obiekt As Object In Panel10.Controls
            If TypeOf obiekt Is PictureBox Then
                obiekt.enabled = False
                Select CType(obiekt.BackColor, Color)
                    Case Color.LightGreen
                        goodans += 1
                        punktyWyliczone += (1 + iloscelementowDoBankuOdpowiedzi)
                    Case Else
                        goodans -= 1
                End Select
            End If
        Next
        awans = True
        ' A round fails unless correct boxes outnumber the rest: 2 green and 2 other give 0, which
        ' costs a life.
        If goodans <= 0 Then
            zycia -= 1
            If zycia = 0 Then
                ' On the last life, the points from this round's correct boxes are still added
                ' before the score is reported.
                punkty += punktyWyliczone
                Label5.Text = punkty.ToString
                ' Only the first matching host form is updated; when neither is open, no score is
                ' reported but the end panel is still shown.
                If Application.OpenForms.OfType(Of dzien2).Any Then
                    ' A positive score is added to the host's totals and charts, otherwise 0 is
                    ' recorded; both branches add the stored best result from MaksymalnaIloscPkt.
                    If punkty > 0 Then
                        dzien2.punkty_suma += punkty
                        dzien2.ListaPunktow.Add(punkty)
                        dzien2.Label3.Text = dzien2.punkty_suma
                        dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_LiczenieWPamieci"))
                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_LiczenieWPamieci", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_LiczenieWPamieci", poziom)

                    Else
                        dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_LiczenieWPamieci"))
                        dzien2.punkty_suma += 0
                        dzien2.Label3.Text = dzien2.punkty_suma
                        dzien2.ListaPunktow.Add(0)
                    End If
                    dzien2.PictureBox2.Enabled = True
                    dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
                    If punkty > 0 Then
                        losowe_treningi.punkty_suma += punkty
                        losowe_treningi.ListaPunktow.Add(punkty)
                        losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                        losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_LiczenieWPamieci"))
                        Wykresy_postepu_Class.na_loadzie("Techniki_pamieciowe_LiczenieWPamieci", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)

                        Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "Techniki_pamieciowe_LiczenieWPamieci", poziom)
                    Else
                        losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("Techniki_pamieciowe_LiczenieWPamieci"))
                        losowe_treningi.punkty_suma += 0
                        losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                        losowe_treningi.ListaPunktow.Add(0)
                    End If
                    losowe_treningi.PictureBox2.Enabled = True
                    losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
                    losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                End If
                createEndPanel()
            Else

                ' Lives remain, so Button3 will replay the same level; this round's correct boxes
                ' still score.
                awans = False
                punkty += punktyWyliczone
                Label5.Text = punkty.ToString
                Button3.Enabled = True
            End If

        Else
            ' A passed round adds the level as a bonus: at level 12 with 3 green and 1 other box,
            ' goodans is 2 and the round gives 3 * 2 + 12 = 18.
            punkty += punktyWyliczone + poziom
            Label5.Text = punkty.ToString
            Button3.Enabled = True
        End If
    End Sub
    Dim panel_odpowiedzi As New Panel
    ''' <summary>
    ''' Ends the session: both buttons are disabled and a docked, half-transparent black layer holds
    ''' a fixed-size panel that DzienneCwiczenia_class fills from the final score.
    ''' </summary>
    Private Sub createEndPanel()
        Button1.Enabled = False
        Button3.Enabled = False
        Dim panel1 As New Panel
        With panel1
            .Dock = DockStyle.Fill
            .BackColor = Color.FromArgb(100, Color.Black)
        End With
        Me.Controls.Add(panel1)
        With panel_odpowiedzi
            .Size = New Size(276, 382)
            ' Centred using the overlay's size right after it was docked into this control.
            .Location = New Point((panel1.Width - 276) / 2, (panel1.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With
        panel1.Controls.Add(panel_odpowiedzi)
        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi, "Techniki_pamieciowe_LiczenieWPamieci")

        ' Brought to the front so the overlay covers every existing child and blocks clicks on
        ' them.
        panel1.BringToFront()
    End Sub
    Dim _label11, _label22, _label33 As New Windows.Forms.Label
    Dim DzienneCwiczenia_class As New DzienneCwiczenia_class
    ''' <summary>
    ''' Plays the next round with the same sizing as start, but lives and points carry over.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Panel1_nieRes.Visible = True
        Panel6.Visible = False
        Panel3.Controls.Clear()
        ' awans is still True after a passed round, so the level rises; after a failed round the
        ' same level repeats.
        If awans = True Then
            poziom += 1
        End If

        Button3.Enabled = False
        Dim temp As Integer
        iloscelementowDoBankuOdpowiedzi = Math.Floor(poziom / 10)
        If poziom < 10 Then
            temp = poziom - 1
        Else
            temp = poziom - iloscelementowDoBankuOdpowiedzi * 10
        End If
        If (4 + temp) * 160 < wielkosc Then
            Panel4_nieRes.Size = New Size((4 + temp) * 160, (4 + temp) * 160)
            Panel4_nieRes.Location = New Point((Panel1_nieRes.Width - Panel4_nieRes.Width) / 2, (Panel1_nieRes.Height - Panel4_nieRes.Height) / 2)
        Else
            Panel4_nieRes.Size = New Size(wielkosc, wielkosc)
            Panel4_nieRes.Location = New Point((Panel1_nieRes.Width - Panel4_nieRes.Width) / 2, (Panel1_nieRes.Height - Panel4_nieRes.Height) / 2)
        End If
        Label3.Text = poziom.ToString
        liczenie_w_pamieci.TworzLosowyWyk(Panel4_nieRes, temp, iloscelementowDoBankuOdpowiedzi)
        Panel6.Visible = False
        Panel4_nieRes.Visible = True
        Panel1_nieRes.Visible = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Panel8 starts at X = 0 and moves one pixel per tick, so the memorising phase lasts 120
    ''' ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim newloc As New Point
        newloc = Panel8.Location
        newloc.X -= 1
        Panel8.Location = newloc
        If newloc.X = -120 Then
            Button1.Enabled = True
            Panel1_nieRes.Visible = False
            ' The arrangement is cleared before the answer table is built from Panel3 and Panel10.
            ' Panel8 is then reset to 0 so the next round's countdown starts from the beginning.
            Panel4_nieRes.Controls.Clear()
            Panel6.Location = New Point((Me.Width - Panel6.Width) / 2, 0)
            Panel6.Visible = True
            liczenie_w_pamieci.TworztabeleOdpowiedzi(Panel3, iloscelementowDoBankuOdpowiedzi, Panel10)
            Panel8.Location = New Point(0, 0)
            Timer1.Stop()
        End If
    End Sub
End Class
