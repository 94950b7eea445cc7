' Runs a timed round of a visual exercise inside a host form. It fills Panel3_nieRes with a
' generated table sized by poziom, covers it through tworzzaslonke after five Timer2 ticks, and
' slides Panel8 left one pixel per Timer1 tick until it reaches -120, which ends the round.
' Between tables, Refresh_me pauses Timer1 and shows pytanieDoCwiczenia1, whose answer returns
' through Refresh_mePytanie to adjust poziom and punkty and build the next table. Settings and the
' best score live on poszerzaniePolaWidzenia_cwiczenie1, and PPW_cwiczenie1_punkty is embedded to
' show the result.
Imports System.Drawing.Drawing2D

Imports System.Drawing.Printing
Public Class PPW_cwiczenie1_stare
    ''' <summary>
    ''' Parent whose Resize event is currently subscribed, kept so the handler can be detached when
    ''' the parent changes.
    ''' </summary>
    Private _lastParent As Control
    Private poziom As Integer
    Private licznikPoziomu As Integer
    ''' <summary>
    ''' Counts Timer2 ticks since the current table appeared; reset to 0 whenever a round starts or
    ''' the count reaches 5.
    ''' </summary>
    Private Timer2_ttik As Integer = 0
    Private punkty As Integer

    Private generator_tabeli As New poszerzaniePolaWidzenia_cwiczenie1_class1
    Private tworzzaslonke As New zaslonka
    Private Resizer As New Resizer

    ''' <summary>
    ''' Consecutive wrong-answer counter that Refresh_mePytanie uses to decide when to lower poziom;
    ''' a correct answer, a new start or the end of a round resets it to 0.
    ''' </summary>
    Private valey As Integer = 0

    Private bitmap As Bitmap

    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Me.resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Fills the parent's whole client area, height included; does nothing while the control has no
    ''' parent.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height


        End If
    End Sub

    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one, so only the current parent
    ''' drives sizing and the old one keeps no handler; then sizes at once.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ParentChanged
        If Me._lastParent IsNot Nothing Then
            RemoveHandler Me._lastParent.Resize, AddressOf Me.Osiagniecia_Resize
        End If
        Me._lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Me.Osiagniecia_Resize
            Me.resizeToParentWidth()
        End If
    End Sub
    Private Sub PPW_cwiczenie1_stare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Scaling runs only when proc differs from 1; afterwards the bottom panels are re-anchored
        ' with 5 px margins: Panel4 bottom-left, Panel14 right of it, Panel1 bottom-right and
        ' Panel6 left of Panel1.
        If poszerzaniePolaWidzenia_cwiczenie1.proc <> 1 Then
            Me.Resizer.FindAllControls(Me)
            Me.Resizer.ResizeAllControlsproc(Me, poszerzaniePolaWidzenia_cwiczenie1.proc, poszerzaniePolaWidzenia_cwiczenie1.proc, False)
            Panel4.Location = New Point(5, Me.Height - Panel4.Height - 5)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Panel4.Location.Y)
            Panel6.Location = New Point(Me.Width - Panel1.Width - Panel6.Width - 10, Panel4.Location.Y)
            Panel1.Location = New Point(Me.Width - Panel1.Width - 5, Panel4.Location.Y)
            Panel5.Location = New Point(2, 2)
        End If
        ' "/" yields a Double that is rounded to even when converted for Point, e.g. (801 - 200) /
        ' 2 = 300.5 becomes 300.
        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

        ' Lets pending layout and paint messages run before the sound starts and the table is
        ' built.
        Application.DoEvents()


        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

        naStarcie()

    End Sub

    ''' <summary>
    ''' Prepares the first table from the level in Label11 but starts no timer, so nothing moves
    ''' until Start is called; CInt throws if that text is not a number.
    ''' </summary>
    Private Sub naStarcie()
        Timer1.Stop()
        Timer2.Stop()
        valey = 0
        poziom = CInt(poszerzaniePolaWidzenia_cwiczenie1.Label11.Text)
        Label3.Text = poziom

        licznikPoziomu = 0
        Timer2_ttik = 0
        Panel3_nieRes.Controls.Clear()
        Panel8.Location = New Point(0, 0)
        ' The score starts equal to the starting level.
        punkty = poziom


        Label2.Text = punkty.ToString

        ' RadioButton3 selects mode 0 and RadioButton4 mode 1; with neither checked no table is
        ' generated and the panel stays empty.
        If poszerzaniePolaWidzenia_cwiczenie1.RadioButton3.Checked = True Then
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 0, CInt(poszerzaniePolaWidzenia_cwiczenie1.Label11.Text))
        ElseIf poszerzaniePolaWidzenia_cwiczenie1.RadioButton4.Checked = True Then
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 1, CInt(poszerzaniePolaWidzenia_cwiczenie1.Label11.Text))
        End If

        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)

        Panel3_nieRes.Visible = True
    End Sub

    ''' <summary>
    ''' Same reset as naStarcie but with the given level; it also re-enables the panel that the end
    ''' of a round disables, and starts both timers.
    ''' </summary>
    Public Sub Start(_poziom As Integer, proc As Double)
        Timer1.Stop()
        Timer2.Stop()
        valey = 0
        poziom = _poziom
        Label3.Text = poziom

        licznikPoziomu = 0
        Timer2_ttik = 0
        Panel3_nieRes.Controls.Clear()
        Panel8.Location = New Point(0, 0)
        punkty = _poziom


        Label2.Text = punkty.ToString

        If poszerzaniePolaWidzenia_cwiczenie1.RadioButton3.Checked = True Then
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 0, _poziom)
        ElseIf poszerzaniePolaWidzenia_cwiczenie1.RadioButton4.Checked = True Then
            generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 1, _poziom)
        End If

        Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        Panel3_nieRes.Visible = True
        Panel3_nieRes.Enabled = True
        Timer1.Start()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Pauses the sliding Panel8 while the question form is embedded and centred; Timer2 is left as
    ''' it is.
    ''' </summary>
    Public Sub Refresh_me()
        Timer1.Stop()
        pytanieDoCwiczenia1.TopLevel = False
        Me.Controls.Add(pytanieDoCwiczenia1)
        pytanieDoCwiczenia1.Location = New Point((Me.Width - pytanieDoCwiczenia1.Width) / 2, (Me.Height - pytanieDoCwiczenia1.Height) / 2)
        pytanieDoCwiczenia1.Show()
        pytanieDoCwiczenia1.BringToFront()


    End Sub

    ''' <summary>
    ''' Panel8 is not moved back here, so the bar resumes from where Refresh_me paused it.
    ''' </summary>
    Public Sub Refresh_mePytanie(ByVal takNie As Boolean)
        If takNie = True Then
            Timer1.Start()
            Panel3_nieRes.Visible = False
            Panel3_nieRes.Controls.Clear()
            valey = 0
            ' Correct answer: level rises, capped at 99, and the score gains the new level, e.g.
            ' level 5 becomes 6 and adds 6.
            If poziom < 99 Then poziom += 1
            Label3.Text = poziom
            punkty += poziom
            Label2.Text = punkty.ToString
            If poszerzaniePolaWidzenia_cwiczenie1.RadioButton3.Checked = True Then
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 0, poziom)
            ElseIf poszerzaniePolaWidzenia_cwiczenie1.RadioButton4.Checked = True Then
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 1, poziom)
            End If
            Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
            Panel3_nieRes.Visible = True
            Timer2.Start()
        Else
            ' Trace from 0: the first two wrong answers raise the counter to 1 and 2; the third
            ' sees 2, lowers poziom (never below 1) and leaves the counter at 1, so after that
            ' every second consecutive wrong answer lowers it.
            If valey = 2 Then
                If poziom >= 2 Then poziom -= 1
                valey = 0
            End If
            valey += 1
            Timer1.Start()
            Panel3_nieRes.Visible = False
            Panel3_nieRes.Controls.Clear()
            Label3.Text = poziom
            ' Adds tens digit plus one plus ones digit: poziom 23 gives (2 + 1) + 3 = 6, poziom 7
            ' gives 1 + 7 = 8; the Double result is converted back to Integer on assignment.
            punkty += (Math.Floor((1 * poziom) / 10) + 1) + poziom - (Math.Floor(poziom / 10) * 10)
            Label2.Text = punkty.ToString
            If poszerzaniePolaWidzenia_cwiczenie1.RadioButton3.Checked = True Then
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 0, poziom)
            ElseIf poszerzaniePolaWidzenia_cwiczenie1.RadioButton4.Checked = True Then
                generator_tabeli.generujIloscWierszy(Panel3_nieRes, 30, 1, poziom)
            End If
            Panel3_nieRes.Location = New Point((Me.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
            Panel3_nieRes.Visible = True
            Timer2.Start()
        End If

    End Sub

    ''' <summary>
    ''' After five ticks the table is covered and Timer2 stops until the next table restarts it, so
    ''' five intervals are the viewing time.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1
        If Timer2_ttik = 5 Then
            Timer2.Stop()
            tworzzaslonke.TworzMigotka(Panel3_nieRes, 30, 0)

            Timer2_ttik = 0
        End If

    End Sub

    ''' <summary>
    ''' One pixel per tick, so a round lasts 120 Timer1 ticks, not counting time paused for
    ''' questions.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim Loc As New Point
        Loc = Panel8.Location


        Loc.X = Loc.X - 1
        Panel8.Location = Loc
        If Loc.X <= -120 Then
            Panel3_nieRes.Enabled = False

            Panel8.Location = New Point(0, 0)
            ' The score is reported before the timers stop; PrzydzielPunkty then shows the result
            ' form over this control.
            Me.PrzydzielPunkty(Me.punkty)
            valey = 0
            Timer1.Stop()
            Timer2.Stop()
            Panel3_nieRes.Controls.Clear()
        End If

    End Sub

    ''' <summary>
    ''' The parameter shadows the punkty field. The record is replaced only when strictly beaten, so
    ''' a tie sets dobrze to False; lewel stores the level at the moment the record is set.
    ''' </summary>
    Public Sub PrzydzielPunkty(ByVal punkty As Integer)
        If punkty > poszerzaniePolaWidzenia_cwiczenie1.najwiecejPunktow Then
            poszerzaniePolaWidzenia_cwiczenie1.najwiecejPunktow = punkty
            poszerzaniePolaWidzenia_cwiczenie1.lewel = poziom
            poszerzaniePolaWidzenia_cwiczenie1.Label10.Text = poszerzaniePolaWidzenia_cwiczenie1.najwiecejPunktow.ToString
            PPW_cwiczenie1_punkty.dobrze = True
        Else
            PPW_cwiczenie1_punkty.dobrze = False
        End If


        PPW_cwiczenie1_punkty.pkt = punkty

        ' The result form is embedded as a child control and centred rather than opened as its own
        ' window.
        PPW_cwiczenie1_punkty.TopLevel = False
        Me.Controls.Add(PPW_cwiczenie1_punkty)
        PPW_cwiczenie1_punkty.Location = New Point((Me.Width - PPW_cwiczenie1_punkty.Width) / 2, (Me.Height - PPW_cwiczenie1_punkty.Height) / 2)
        PPW_cwiczenie1_punkty.Show()
        PPW_cwiczenie1_punkty.BringToFront()

    End Sub

    ''' <summary>
    ''' Shows a message only; no other action is taken.
    ''' </summary>
    Private Sub PictureBox1_noim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1_noim.Click
        MsgBox("Opcja chwilowo niedostępna.")

    End Sub


    ''' <summary>
    ''' Draws the bitmap field at the page's top-left corner.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(bitmap, 0, 0)
    End Sub

End Class
