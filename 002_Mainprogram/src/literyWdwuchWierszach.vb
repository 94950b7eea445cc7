''' <summary>
''' Runs a timed reading exercise in a user control. start fills Panel3 with letter rows for a level
''' through generator_tabeli, then Timer1 slides Panel6 left one pixel per tick, and after five
''' ticks Timer2 passes Panel3 to tworzzaslonke.TworzMigotka. Refresh_me pauses Timer1 and shows a
''' question panel whose Tak and Nie buttons regenerate the rows at a higher, equal or lower level
''' and add that level's points to the running total. When Panel6 reaches -700 the round ends,
''' points go to the losowe_treningi form if it is open, and a result panel appears.
''' </summary>
Public Class literyWdwuchWierszach
    Private szerokosc_okna As Integer
    Private generator_tabeli As New poszerzaniePolaWidzenia_cwiczenie1_class2
    Private tworzzaslonke As New zaslonka
    Private poziom As Integer
    Private licznikPoziomu As Integer
    Private punkty As Integer
    ''' <summary>
    ''' Counts consecutive Nie answers; start and Tak reset it, and ButtonNie_Click uses it to
    ''' decide when to lower the level.
    ''' </summary>
    Private valey As Integer = 0
    ''' <summary>
    ''' Counts Timer2 ticks since the rows were generated; reaching 5 triggers TworzMigotka and
    ''' resets it.
    ''' </summary>
    Private Timer2_ttik As Integer = 0
    Private _rodzaj As Boolean
    ''' <summary>
    ''' Remembers the parent whose Resize event is hooked, so the handler can be detached when the
    ''' control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    Private zapamietywanie_liczb_Daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer = 0
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private panel_odpowiedzi2 As New Panel
    Private _label11 As New Label
    Private _label22 As New Label
    Private _label33 As New Label
    Private _label As New Label
    Private _buttonTak As New Button
    Private _buttonNie As New Button
    ''' <summary>
    ''' True until createPanel has built the question panel once, so the button Click handlers are
    ''' attached only a single time.
    ''' </summary>
    Private koncentrator As Boolean = True
    Private panel_odpowiedzi As New Panel
    Private Sub Osiagniecia_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Stretches the control over the parent's client area; nothing happens while the control has
    ''' no parent.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Parent IsNot Nothing Then
            Left = 0
            Width = Parent.ClientSize.Width
            Height = Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged
        ' Detaching first stops an earlier parent's resizes from still driving this control.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Parent
        If Parent IsNot Nothing Then
            AddHandler Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Resets all round state (timers, counters, result panel, Panel6 position) before the first
    ''' level is generated; rodzaj picks the mode value 0 or 1 passed to generujIloscWierszy.
    ''' </summary>
    Public Sub start(ByVal lewel As Integer, ByVal rodzaj As Boolean)
        Timer1.Stop()
        Timer2.Stop()
        Timer2_ttik = 0
        Controls.Remove(panel_odpowiedzi2)
        Panel3.Enabled = True
        poziom = lewel
        Panel3.Controls.Clear()
        Panel6.Location = New Point(0, 0)
        Label3.Text = CStr(poziom)
        licznikPoziomu = 0
        valey = 0
        _rodzaj = rodzaj
        ' A level's points are its tens digit plus one plus its units digit, e.g. level 13 gives
        ' 1+1+13-10 = 5 and level 7 gives 0+1+7 = 8.
        punkty = Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
        Label2.Text = punkty.ToString
        If rodzaj Then
            generator_tabeli.generujIloscWierszy(Panel3, 70, 0, poziom)
        Else
            generator_tabeli.generujIloscWierszy(Panel3, 70, 1, poziom)
        End If
        ' Centers Panel3 horizontally, using the width the generator has just given it.
        Panel3.Location = New Point((Width - Panel3.Width) / 2, Panel3.Location.Y)
        Panel3.Visible = True
        Timer1.Start()
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' Each tick moves Panel6 one pixel left, so starting from X = 0 the round lasts 700 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim lokalizacja As Point = New Point()
        lokalizacja = Panel6.Location
        lokalizacja.X -= 1
        Panel6.Location = lokalizacja
        If lokalizacja.X <= -700 Then
            Panel3.Enabled = False
            Panel6.Location = New Point(0, 0)
            ' Scores are reported only while a losowe_treningi form is open, and they are written
            ' through its default instance.
            If Application.OpenForms.OfType(Of losowe_treningi).Any Then
                If punkty > 0 Then
                    losowe_treningi.punkty_suma += punkty
                    losowe_treningi.Label3.Text = CStr(losowe_treningi.punkty_suma)
                    losowe_treningi.ListaPunktow.Add(punkty)
                    ' The stored best score is read before na_loadzie and na_exicie are called
                    ' with this round's data.
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    Wykresy_postepu_Class.na_loadzie("PPW_wDwochLiniach", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
                    Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_wDwochLiniach", poziom)
                Else
                    losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_wDwochLiniach"))
                    losowe_treningi.punkty_suma += 0
                    losowe_treningi.Label3.Text = CStr(losowe_treningi.punkty_suma)
                    losowe_treningi.ListaPunktow.Add(0)
                End If
                losowe_treningi.PictureBox2.Enabled = True
                losowe_treningi.PictureBox2.Image = My.Resources.Resources.nastepnecwi_nm
                losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            End If
            ' Both timers stop once the result panel is up, and Panel3 is emptied so no rows
            ' remain behind it.
            createEndPanel()
            valey = 0
            Timer1.Stop()
            Timer2.Stop()
            Panel3.Controls.Clear()
        End If
    End Sub


    ''' <summary>
    ''' Reuses the same panel and labels every round; start removes the panel again before the next
    ''' round begins.
    ''' </summary>
    Private Sub createEndPanel()
        Panel3.Enabled = False
        With panel_odpowiedzi2
            .Size = New System.Drawing.Size(298, 193)
            .Location = New Point((Me.Width - 298) / 2, (Me.Height - 193) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(240, 240, 240)
        End With
        Controls.Add(panel_odpowiedzi2)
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
        panel_odpowiedzi2.BringToFront()
    End Sub
    ''' <summary>
    ''' Fires once per generated set: after five ticks it stops itself, and only start, Tak or Nie
    ''' restart it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        If Timer2_ttik = 5 Then
            Timer2.Stop()
            tworzzaslonke.TworzMigotka(Panel3, 70, 1)
            Timer2_ttik = 0
        End If
    End Sub

    ''' <summary>
    ''' Later calls put the existing label and buttons back into the cleared panel instead of
    ''' rebuilding them, so each Click handler stays attached once and fires once per click.
    ''' </summary>
    Private Sub createPanel()
        With panel_odpowiedzi
            .Size = New System.Drawing.Size(397, 162)
            .Location = New Point((Me.Width - 397) / 2, (Me.Height - 162) / 2)
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(240, 240, 240)
        End With
        Controls.Add(panel_odpowiedzi)
        If koncentrator Then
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
            panel_odpowiedzi.Visible = True
            panel_odpowiedzi.Controls.Clear()
            panel_odpowiedzi.Controls.Add(_label)
            panel_odpowiedzi.Controls.Add(_buttonTak)
            panel_odpowiedzi.Controls.Add(_buttonNie)
        End If
        panel_odpowiedzi.BringToFront()
    End Sub


    ''' <summary>
    ''' Stopping Timer1 freezes Panel6 while the question is shown; either button starts it again.
    ''' </summary>
    Public Sub Refresh_me()
        Timer1.Stop()
        createPanel()
    End Sub

    Private Sub ButtonTak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panel_odpowiedzi.Visible = False
        Timer1.Start()
        Panel3.Visible = False
        Panel3.Controls.Clear()
        ' The level rises before points are added, so the new level's points count, e.g. going
        ' from 9 to 10 adds 1+1+10-10 = 2.
        poziom += 1
        valey = 0
        Label3.Text = CStr(poziom)
        punkty += Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
        Label2.Text = punkty.ToString
        If _rodzaj Then
            generator_tabeli.generujIloscWierszy(Panel3, 70, 0, poziom)
        Else
            generator_tabeli.generujIloscWierszy(Panel3, 70, 1, poziom)
        End If
        Panel3.Location = New Point((Width - Panel3.Width) / 2, Panel3.Location.Y)
        Panel3.Visible = True
        Timer2.Start()
    End Sub
    Private Sub ButtonNie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With valey at 0, the first two Nie answers keep the level, and the third lowers it and
        ' leaves valey at 1, so after that every second Nie lowers it again; level 1 is never
        ' lowered.
        If valey = 2 Then
            If poziom >= 2 Then
                poziom -= 1
            End If
            valey = 0
        End If
        valey += 1
        panel_odpowiedzi.Visible = False
        Timer1.Start()
        Panel3.Visible = False
        Panel3.Controls.Clear()

        Label3.Text = CStr(poziom)
        ' Points are still added for a repeated or lowered level, using the level after any drop.
        punkty += Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
        Label2.Text = punkty.ToString
        If _rodzaj Then
            generator_tabeli.generujIloscWierszy(Panel3, 70, 0, poziom)
        Else
            generator_tabeli.generujIloscWierszy(Panel3, 70, 1, poziom)
        End If
        Panel3.Location = New Point((Width - Panel3.Width) / 2, Panel3.Location.Y)
        Panel3.Visible = True
        Timer2.Start()
    End Sub
    Private Sub literyWdwuchWierszach_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
