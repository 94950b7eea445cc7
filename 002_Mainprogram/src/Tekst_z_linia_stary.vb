''' <summary>
''' A user control that sizes itself to its parent's client area and runs rounds of rows generated
''' by poszerzanie_pola_widzenia_tekst_z_linia_Class for the current level (poziom). Timer1 slides
''' Panel8 left one pixel per tick and ends the round at -120, awarding points and removing the
''' rows. Timer2 calls zaslonka_2.TworzMigotka once on its fifth tick. Refresh_me regenerates rows
''' twice and on the third call shows PytanieDoCwiczenia6. Refresh_mePytanie then resets that
''' counter, optionally raises the level, and restarts both timers. Level, record and scaling values
''' are read from and written to the shared poszerzanie_pola_widzenia_tekst_z_linia form.
''' </summary>
Public Class Tekst_z_linia_stary
    Dim poszerzanie_pola_widzenia_tekst_z_linia_class As New poszerzanie_pola_widzenia_tekst_z_linia_Class
    Dim zaslonka_2 As New zaslonka_2
    Dim poziom As Integer
    ''' <summary>
    ''' Accumulated score. Start and naStarcie reset it to one round's value, while Refresh_me and
    ''' Refresh_mePytanie add to it.
    ''' </summary>
    Dim punkty As Integer
    ''' <summary>
    ''' Keeps the previous parent so its Resize handler can be detached. Otherwise an old parent
    ''' would keep resizing this control after it moves.
    ''' </summary>
    Dim _lastParent As Control
    Dim Resizer As New Resizer
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Fills the whole client area of the parent, height as well as width, anchored at the left
    ''' edge.
    ''' </summary>
    Private Sub resizeToParentWidth()
        'Do the resize
        If Me.Parent IsNot Nothing Then Me.Left = 0
        If Me.Parent IsNot Nothing Then Me.Width = Me.Parent.ClientSize.Width
        If Me.Parent IsNot Nothing Then Me.Height = Me.Parent.ClientSize.Height
    End Sub

    ''' <summary>
    ''' Detach, remember and attach must run in this order. Otherwise the handler could be removed
    ''' from the wrong control or attached twice.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        'Remove handler from the last parent
        If _lastParent IsNot Nothing Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        _lastParent = Me.Parent

        'If the parent is nothing, then exit
        If Me.Parent Is Nothing Then Exit Sub

        'Add the resize handler
        AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize

        'Resize the usercontrol to fit the parent
        resizeToParentWidth()
    End Sub
    Public Sub start(lwl As Integer)
        ' Both timers are stopped before rows are regenerated, so no tick fires against a
        ' half-built panel.
        Timer1.Stop()
        Timer2.Stop()
        Me.poziom = lwl
        Panel3_nieRes.Enabled = True
        poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Panel3_nieRes, 30, poziom)
        Label3.Text = poziom
        ' The panel grows 52 px per level above 1. Level 1 gives 221 and level 3 gives 221 + 2*52
        ' = 325.
        Panel3_nieRes.Width = 221 + (poziom - 1) * 4 * 13
        ' Score is the tens digit plus 1 plus the units digit. Level 23 gives 2 + 1 + 3 = 6, and
        ' level 10 gives 1 + 1 + 0 = 2.
        punkty = Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString
        Panel8.Location = New System.Drawing.Point(0, 0)
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        Me.Panel3_nieRes.Visible = True
        Timer1.Start()
        Timer2.Start()
    End Sub
    Private Sub Tekst_z_linia_stary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scaling and repositioning run only when proc differs from 1. Panel4 and Panel14 are
        ' pinned to the bottom left, and Panel6 and Panel7 to the bottom right.
        If Not poszerzanie_pola_widzenia_tekst_z_linia.proc = 1 Then
            'w przypadku , gdyby nie zmienila sie sama wartosc
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, poszerzanie_pola_widzenia_tekst_z_linia.proc, poszerzanie_pola_widzenia_tekst_z_linia.proc, False)
            Panel4.Location = New Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Panel4.Location.Y)
            Panel7.Location = New Point(Me.Width - Panel7.Width - 10, Panel4.Location.Y)
            Panel6.Location = New Point(Me.Width - Panel7.Width - Panel6.Width - 15, Panel4.Location.Y)
            Panel2.Location = New System.Drawing.Point(2, 2)
        End If

        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        ' Lets pending layout and paint messages run before the sound starts. Audio.Play with only
        ' a path plays in the background, so the load continues.
        Application.DoEvents()


        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "" & "deep_pon-sampleauthor-7422_hifi.wav")

        naStarcie()
    End Sub
    ''' <summary>
    ''' Does the same setup as start, but leaves both timers stopped.
    ''' </summary>
    Private Sub naStarcie()
        Timer1.Stop()
        Timer2.Stop()
        ' The level comes from another form's label text through implicit conversion, so that text
        ' must be numeric.
        Me.poziom = poszerzanie_pola_widzenia_tekst_z_linia.Label11.Text
        poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Panel3_nieRes, 30, poziom)
        Label3.Text = poziom
        Panel3_nieRes.Width = 221 + (poziom - 1) * 4 * 13

        punkty = Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
        Label2.Text = punkty.ToString
        Panel8.Location = New System.Drawing.Point(0, 0)
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        Me.Panel3_nieRes.Visible = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim pozycjaPanel8 As New Point
        pozycjaPanel8 = Panel8.Location
        pozycjaPanel8.X = pozycjaPanel8.X - 1
        Panel8.Location = pozycjaPanel8

        ' After 120 ticks the round ends. The panel is disabled, Panel8 is reset to the origin,
        ' points are awarded, both timers stop, and the rows are disposed.
        If pozycjaPanel8.X <= -120 Then
            Panel3_nieRes.Enabled = False
            Panel8.Location = New System.Drawing.Point(0, 0)
            PrzydzielPunkty(punkty)
            Timer1.Stop()
            Timer2.Stop()
            UsunWiersze()
        End If
    End Sub
    ''' <summary>
    ''' A score above the stored record updates the record, its level and Label10, and sets dobrze
    ''' for the result form. The result form is then embedded as a non-top-level child and centred
    ''' on this control.
    ''' </summary>
    Sub PrzydzielPunkty(ByVal punkty As Integer)
        If punkty > poszerzanie_pola_widzenia_tekst_z_linia.najwiecejPunktow Then
            poszerzanie_pola_widzenia_tekst_z_linia.najwiecejPunktow = punkty
            poszerzanie_pola_widzenia_tekst_z_linia.lewel = Me.poziom
            poszerzanie_pola_widzenia_tekst_z_linia.Label10.Text = poszerzanie_pola_widzenia_tekst_z_linia.najwiecejPunktow.ToString
            tekstzlinia_punkty.dobrze = True
        Else
            tekstzlinia_punkty.dobrze = False
        End If
        tekstzlinia_punkty.pkt = punkty
        tekstzlinia_punkty.TopLevel = False
        Me.Controls.Add(tekstzlinia_punkty)
        tekstzlinia_punkty.Location = New Point((Me.Width - tekstzlinia_punkty.Width) / 2, (Me.Height - tekstzlinia_punkty.Height) / 2)
        tekstzlinia_punkty.Show()
        tekstzlinia_punkty.BringToFront()
    End Sub
    ''' <summary>
    ''' Persists between ticks. It resets to 0 only after reaching 5.
    ''' </summary>
    Dim Timer2_ttik As Integer = 0
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        'funkcja miganie ostatniego wiersza
        Timer2_ttik += 1
        ' Timer2 stops itself on the fifth tick, so TworzMigotka runs once per start of Timer2.
        If Timer2_ttik = 5 Then
            Timer2.Stop()
            zaslonka_2.TworzMigotka(Panel3_nieRes, 30, 0)
            Timer2_ttik = 0
        End If
    End Sub

    Private Sub UsunWiersze()
        ' Iterates backwards because disposing a control removes it from the collection, which
        ' would shift the later indexes.
        For i As Integer = Panel3_nieRes.Controls.Count - 1 To 0 Step -1
            If TypeOf Panel3_nieRes.Controls(i) Is TableLayoutPanel Then Panel3_nieRes.Controls(i).Dispose()
        Next
        ' Removes any remaining non-TableLayoutPanel children without disposing them.
        Panel3_nieRes.Controls.Clear()
    End Sub
    ''' <summary>
    ''' Counts regenerations since the last question. Calls one and two regenerate, and call three
    ''' shows PytanieDoCwiczenia6.
    ''' </summary>
    Dim kontroler As Integer = 0
    Public Sub Refresh_me()
        Me.Panel3_nieRes.Visible = False
        UsunWiersze()
        If kontroler = 2 Then
            Me.Enabled = False
            Timer1.Stop()
            PytanieDoCwiczenia6.TopLevel = False
            ' The question is added to the parent, not to this control, so the position adds
            ' Me.Left and Me.Top to centre it over this control.
            Me.Parent.Controls.Add(PytanieDoCwiczenia6)
            PytanieDoCwiczenia6.Location = New Point(Me.Left + (Me.Width - PytanieDoCwiczenia6.Width) / 2, Me.Top + (Me.Height - PytanieDoCwiczenia6.Height) / 2)
            PytanieDoCwiczenia6.Show()
            PytanieDoCwiczenia6.BringToFront()
        Else
            kontroler += 1
            poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Me.Panel3_nieRes, 30, poziom)
            Me.Panel3_nieRes.Width = 221 + (poziom - 1) * 4 * 13
            Me.Label3.Text = poziom
            ' Points accumulate per round. At level 5 this adds 0 + 1 + 5 = 6.
            punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
            Label2.Text = punkty.ToString
            Me.Panel3_nieRes.Location = New Point((Me.Width - Me.Panel3_nieRes.Width) / 2, Me.Panel3_nieRes.Location.Y)
            Me.Panel3_nieRes.Visible = True
            ' Only Timer2 restarts here, so Panel8 does not move during these regenerations.
            Me.Timer2.Start()
        End If
    End Sub
    Public Sub Refresh_mePytanie(ByVal takNie As Boolean)
        ' Resetting the counter allows two more regenerations before the next question.
        kontroler = 0
        If takNie = True Then

            ' The level is raised before scoring, so the added points and the new panel width use
            ' the new level.
            Me.poziom += 1
            Me.Label3.Text = poziom
            punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
            Label2.Text = punkty.ToString
            poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Me.Panel3_nieRes, 30, poziom)
            Me.Panel3_nieRes.Width = 221 + (poziom - 1) * 4 * 13
            Me.Label3.Text = poziom
            Me.Panel3_nieRes.Location = New Point((Me.Width - Me.Panel3_nieRes.Width) / 2, Me.Panel3_nieRes.Location.Y)
            Me.Panel3_nieRes.Visible = True
            Me.Timer1.Start()
            Me.Timer2.Start()

        Else
            Me.Label3.Text = poziom
            punkty += Math.Floor(poziom / 10) + 1 + poziom - Math.Floor(poziom / 10) * 10
            Me.Label2.Text = punkty.ToString
            poszerzanie_pola_widzenia_tekst_z_linia_class.generujIloscWierszy(Me.Panel3_nieRes, 30, poziom)
            Me.Panel3_nieRes.Width = 221 + (poziom - 1) * 4 * 13
            Me.Label3.Text = poziom
            Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
            Me.Panel3_nieRes.Visible = True
            Me.Timer1.Start()
            Me.Timer2.Start()
        End If
    End Sub
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs)
        Dim p As New Pen(Drawing.Color.Red, 1)
        Dim g As Graphics
        g = Me.CreateGraphics
        g.DrawLine(p, 10, 0, 500, Me.Height)
        p.Dispose()
        g.Dispose()
    End Sub
    Private Sub PictureBox1_noim_Click(sender As Object, e As EventArgs) Handles PictureBox1_noim.Click
        MsgBox("Opcja chwilowo niedostępna.")
    End Sub
End Class
