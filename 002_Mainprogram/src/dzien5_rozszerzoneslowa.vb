''' <summary>
''' A user control that runs a timed grid exercise and reports its score to the host form. Start and
''' refresf_pan derive grid rows and columns from the level, then have Rozszerzone_slowa_class
''' rebuild the grid in Panel3_nieRes. Timer2 then hands that grid, with the words slowoL and
''' slowoR, to rozszerzone_slowa_zaslonka_class.TworzMigotka, which receives Label5 as the score
''' label. Timer1 moves Panel8 left one pixel per tick, and at -120 it stops both timers and calls
''' createEndPanel with Label5's score. createEndPanel adds the score to whichever of dzien5 or
''' losowe_treningi is open. The control keeps itself sized to its parent's client area.
''' </summary>
Public Class dzien5_rozszerzoneslowa
    Private _lastParent As Control
    Private Rozszerzone_slowa_class As New Rozszerzone_slowa_class
    Private rozszerzone_slowa_zaslonka_class As New rozszerzone_slowa_zaslonka_class
    Private szerokosc As Integer

    Private timerowo As Integer = 0
    Private poziom As Integer
    Private literowe As Integer

    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label

    Private DzienneCwiczenia_class As New DzienneCwiczenia_class
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poziommax As Integer = 0
    Private Resizer As New Resizer

    ''' <summary>
    ''' Handles both this control's own Resize and, through the handler added in
    ''' Osiagniecia_ParentChanged, the parent's Resize.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        Call resizeToParentWidth()

    End Sub


    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then

            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Moves the parent Resize subscription from the old parent to the new one, so a detached
    ''' parent never resizes this control.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged

        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            Call resizeToParentWidth()
        End If

    End Sub

    ''' <summary>
    ''' Resets the score and level, rebuilds the grid, and centres it. It puts Panel8 back at X = 0
    ''' so that Timer1's countdown restarts from the beginning.
    ''' </summary>
    Public Sub Start(ByVal lewel As Integer)

        ' The list is copied first because disposing a child removes it from Controls, which would
        ' change the collection during the loop. Clear alone would only detach the tables without
        ' disposing them.
        For Each tabela As TableLayoutPanel In Me.Panel3_nieRes.Controls.OfType(Of TableLayoutPanel)().ToList()
            tabela.Dispose()
        Next
        Me.Panel3_nieRes.Controls.Clear()
        Me.Panel3_nieRes.Enabled = True
        Me.Label5.Text = "0"
        rozszerzone_slowa_zaslonka_class.punkty = 0

        poziom = lewel

        Me.Label3.Text = poziom


        ' Each block of ten levels adds a row, and the remainder sets the width. For level 23,
        ' literowe = 3 and szerokosc = 3, which gives a 5 by 5 grid. For level 9, literowe = 1 and
        ' szerokosc = 9, which gives 3 rows by 11 columns.
        literowe = Math.Floor(poziom / 10) + 1
        szerokosc = poziom - (literowe - 1) * 10
        rozszerzone_slowa_zaslonka_class.punkty = 0

        Rozszerzone_slowa_class.generujIloscWierszy(Panel3_nieRes, 30, literowe + 2, szerokosc + 2)

        ' The halving yields a Double that is rounded into the Integer X coordinate.
        Me.Panel3_nieRes.Location = New System.Drawing.Point((Me.Width - Me.Panel3_nieRes.Width) / 2, Me.Panel3_nieRes.Location.Y)
        Me.Panel3_nieRes.Visible = True
        Me.Panel8.Location = New Point(0, 0)

        Me.Timer2.Start()
        Me.Timer1.Start()

    End Sub

    ''' <summary>
    ''' The first tick after the very first start only moves timerowo from 0 to 1. After the grid is
    ''' handed over, timerowo is reset and then incremented back to 1. Later restarts from
    ''' refresf_pan therefore hand over on their first tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If timerowo = 1 Then
            Me.Timer2.Stop()
            rozszerzone_slowa_zaslonka_class.TworzMigotka(Panel3_nieRes, 30, Rozszerzone_slowa_class.slowoL, Rozszerzone_slowa_class.slowoR, literowe + 2, Label5)
            timerowo = 0
        End If

        timerowo += 1

    End Sub

    ''' <summary>
    ''' Rebuilds the grid with a new word set while Timer1 keeps running. A True argument also
    ''' raises the level by one before the dimensions are recomputed, so the grid may gain a column
    ''' or, past a multiple of ten, a row.
    ''' </summary>
    Public Sub refresf_pan(ByVal szeroko As Boolean)

        ' The panel is hidden during the rebuild and shown again only after it has been re-centred
        ' for its new width.
        Me.Panel3_nieRes.Visible = False
        For Each tabela As TableLayoutPanel In Me.Panel3_nieRes.Controls.OfType(Of TableLayoutPanel)().ToList()
            tabela.Dispose()
        Next
        Me.Panel3_nieRes.Controls.Clear()
        If szeroko = True Then
            poziom += 1
            Me.Label3.Text = poziom


            literowe = Math.Floor(poziom / 10) + 1
            szerokosc = poziom - (literowe - 1) * 10
            rozszerzone_slowa_zaslonka_class.punkty = 0

            Rozszerzone_slowa_class.generujIloscWierszy(Panel3_nieRes, 30, literowe + 2, szerokosc + 2)
            Me.Timer2.Start()

        Else
            Me.Label3.Text = poziom


            literowe = Math.Floor(poziom / 10) + 1
            szerokosc = poziom - (literowe - 1) * 10
            rozszerzone_slowa_zaslonka_class.punkty = 0

            Rozszerzone_slowa_class.generujIloscWierszy(Panel3_nieRes, 30, literowe + 2, szerokosc + 2)
            Me.Timer2.Start()
        End If

        Me.Panel3_nieRes.Location = New System.Drawing.Point((Me.Width - Me.Panel3_nieRes.Width) / 2, Me.Panel3_nieRes.Location.Y)
        Me.Panel3_nieRes.Visible = True

    End Sub

    ''' <summary>
    ''' Point is a structure, so the moved copy must be assigned back to Panel8.Location to take
    ''' effect.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim pozycja As Point

        pozycja = New Point
        pozycja = Me.Panel8.Location
        pozycja.X = pozycja.X - 1
        Me.Panel8.Location = pozycja

        ' Starting from X = 0, this branch is reached on the 120th tick.
        If pozycja.X <= -120 Then
            Me.Timer1.Stop()
            Me.Timer2.Stop()

            ' Label5's text is converted implicitly to the Integer parameter.
            createEndPanel(Me.Label5.Text)

            Me.Panel3_nieRes.Enabled = False
            Me.Panel8.Location = New Point(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Shows a dimmed full-size overlay holding a centred 276x382 results panel, which
    ''' DzienneCwiczenia_class fills. It then records the score on the open host form. If neither
    ''' host form is open, nothing is recorded.
    ''' </summary>
    Private Sub createEndPanel(ByVal punkty As Integer)

        Me.Panel3_nieRes.Enabled = False

        Dim c As New System.Windows.Forms.Panel
        With c
            .Dock = DockStyle.Fill
            ' An alpha of 100 lets the finished grid show through the overlay.
            .BackColor = Color.FromArgb(100, Color.Black)
        End With

        Me.Controls.Add(c)

        With panel_odpowiedzi2
            .Size = New System.Drawing.Size(276, 382)
            ' c is already docked to fill this control, so its size is the client area used for
            ' centring.
            .Location = New System.Drawing.Point((c.Width - 276) / 2, (c.Height - 382) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(85, 164, 235)
        End With

        c.Controls.Add(panel_odpowiedzi2)

        DzienneCwiczenia_class.DodajTresc(punkty, panel_odpowiedzi2, "PzT_cwiczenie3")

        c.BringToFront()

        ' dzien5 and losowe_treningi are reached through their default instances. The OpenForms
        ' check decides which one receives the result.
        If (Application.OpenForms.OfType(Of dzien5).Any) Then

            If punkty > 0 Then
                dzien5.punkty_suma += punkty
                dzien5.ListaPunktow.Add(punkty)
                dzien5.Label3.Text = dzien5.punkty_suma
                ' The stored best score is read before na_exicie records this run, so the list
                ' gets the best score from before the run. na_loadzie runs first with the date
                ' list, date and level fields that na_exicie then uses.
                dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie3"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie3", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie3", poziom)
            Else

                dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie3"))
                dzien5.punkty_suma += 0
                dzien5.Label3.Text = dzien5.punkty_suma
                dzien5.ListaPunktow.Add(0)

            End If

            ' Enabling PictureBox2 with the next-exercise image lets the host move on only after
            ' the result is recorded.
            dzien5.PictureBox2.Enabled = True
            dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
            dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage


        ElseIf (Application.OpenForms.OfType(Of losowe_treningi).Any) Then

            If punkty > 0 Then
                losowe_treningi.punkty_suma += punkty
                losowe_treningi.ListaPunktow.Add(punkty)
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie3"))
                Wykresy_postepu_Class.na_loadzie("PzT_cwiczenie3", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PzT_cwiczenie3", poziom)
            Else

                losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PzT_cwiczenie3"))
                losowe_treningi.punkty_suma += 0
                losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
                losowe_treningi.ListaPunktow.Add(0)

            End If

            losowe_treningi.PictureBox2.Enabled = True
            losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
            losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub

    Private Sub dzien5_rozszerzoneslowa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The layout is designed for 1100x680 and is only ever scaled down. For 880x600, both
        ' sides are smaller, and the smaller ratio wins: 880/1100 = 0.8 over 0.88.
        If Me.Width < 1100 Or Me.Height < 680 Then

            Dim proporcja As Double
            If Me.Width < 1100 And Me.Height < 680 Then
                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    proporcja = Me.Width / 1100
                Else
                    proporcja = Me.Height / 680
                End If

            Else
                If Me.Width < 1100 Then
                    proporcja = Me.Width / 1100
                Else
                    proporcja = Me.Height / 680
                End If
            End If

            ' After proportional scaling, the four edge panels are re-anchored with fixed pixel
            ' margins so that rounding cannot leave gaps. Panel14 sits 10 px to the right of
            ' Panel1.
            Call Resizer.FindAllControls(Me)
            Call Resizer.ResizeAllControlsproc(Me, proporcja, proporcja, False)

            Panel7.Location = New Point(2, 2)
            Panel1.Location = New Point(5, Me.Height - 5 - Panel1.Height)
            Panel14.Location = New Point(15 + Panel1.Width, Panel1.Location.Y)
            Panel9.Location = New Point(Me.Width - 5 - Panel9.Width, Panel1.Location.Y)

        End If


        ' The grid panel ends 3 px above Panel1, given its top at Y = 3. DoEvents lets pending
        ' layout finish before the panel is centred on the final width.
        Panel3_nieRes.Size = New Size(Panel3_nieRes.Width, (Panel1.Location.Y - 6))
        System.Windows.Forms.Application.DoEvents()
        Panel3_nieRes.Location = New System.Drawing.Point((Me.Width - Me.Panel3_nieRes.Width) / 2, 3)
        Panel3_nieRes.Visible = True
    End Sub
End Class
