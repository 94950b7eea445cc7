' Shows two rows of ten numbers, each paired with a word label and colored from shared lists, and
' keeps the control sized to its parent. ParentChanged moves the Resize subscription to the new
' parent, so resizeToParentWidth runs both when the control itself resizes and when its parent
' does. On Load it fits and scales the layout and places the two main panels. It then wires hover
' and click handlers and fills the words through aktualizujSlow. aktualizujSlow rebuilds
' cyfry_slowa and repaints through aktualizacjaSlow, which reads each number label's Text as an
' index into cyfry_slowa and Zapamietywanie_liczb_Class.listaKolorow.
Partial Public Class cwiczenie_zapamietywanieLiczb
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' aktualizacjaSlow pairs these number and word labels as Label1→Label24, Label2→Label25,
    ''' Label3→Label26, Label4→Label27 and Label5→Label23.
    ''' </summary>
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' This handler is bound to the control's own Resize and, through ParentChanged, to the current
    ''' parent's Resize, so either size change refits the control.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Sets Left to 0 and copies the parent's client width and height, leaving Top unchanged. When
    ''' there is no parent, nothing changes. Setting the same size again does not change it, so
    ''' running this inside a Resize handler settles after one pass.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If (Me.Parent IsNot Nothing) Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If

    End Sub

    ''' <summary>
    ''' The old parent's handler is removed before the new one is added. Without this, a control
    ''' moved between containers would keep resizing to its former parent. _lastParent holds the
    ''' subscribed parent because Me.Parent already points to the new one when this event fires.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If (_lastParent IsNot Nothing) Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If (Me.Parent IsNot Nothing) Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub


    ''' <summary>
    ''' cyfry_slowa is cleared first, so Szybkosc_czytania_class.aktualizacjaSlow starts from an
    ''' empty collection before the labels are repainted.
    ''' </summary>
    Public Sub aktualizujSlow()
        cyfry_slowa.Clear()
        Szybkosc_czytania_class.aktualizacjaSlow(cyfry_slowa)
        aktualizacjaSlow()
    End Sub
    ''' <summary>
    ''' Every number label's Text must be a numeric string. It serves as an index into both
    ''' cyfry_slowa and listaKolorow, so each value must lie within both. For example, if
    ''' Label1.Text is "7", Label24 shows cyfry_slowa(7), and Label1 takes listaKolorow(7), or
    ''' Tomato when "7" is in listaZlychwybranyc.
    ''' </summary>
    Public Sub aktualizacjaSlow()


        ' VB converts the string Text to a number for this comparison, so non-numeric Text throws
        ' an exception. A first label holding 100 switches the whole first row into the disabled
        ' branch.
        If Label1.Text <> 100 Then
            Label1.Enabled = True
            Label2.Enabled = True
            Label3.Enabled = True
            Label4.Enabled = True
            Label5.Enabled = True
            Label6.Enabled = True
            Label7.Enabled = True
            Label8.Enabled = True
            Label13.Enabled = True
            Label14.Enabled = True

            Label24.Text = cyfry_slowa(Label1.Text).ToString
            ' Colors are applied only once listaKolorow has entries; until then each label keeps
            ' whatever BackColor it had.
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label1.Text) Then
                    Label1.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label1.Text)
                Else
                    Label1.BackColor = Color.Tomato
                End If
            End If

            Label25.Text = cyfry_slowa(Label2.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label2.Text) Then
                    Label2.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label2.Text)
                Else
                    Label2.BackColor = Color.Tomato
                End If
            End If

            Label26.Text = cyfry_slowa(Label3.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label3.Text) Then
                    Label3.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label3.Text)
                Else
                    Label3.BackColor = Color.Tomato
                End If
            End If

            Label27.Text = cyfry_slowa(Label4.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label4.Text) Then
                    Label4.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label4.Text)
                Else
                    Label4.BackColor = Color.Tomato
                End If
            End If

            Label23.Text = cyfry_slowa(Label5.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label5.Text) Then
                    Label5.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label5.Text)
                Else
                    Label5.BackColor = Color.Tomato
                End If
            End If

            Label28.Text = cyfry_slowa(Label6.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label6.Text) Then
                    Label6.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label6.Text)
                Else
                    Label6.BackColor = Color.Tomato
                End If
            End If

            Label29.Text = cyfry_slowa(Label7.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label7.Text) Then
                    Label7.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label7.Text)
                Else
                    Label7.BackColor = Color.Tomato
                End If
            End If

            Label30.Text = cyfry_slowa(Label8.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label8.Text) Then
                    Label8.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label8.Text)
                Else
                    Label8.BackColor = Color.Tomato
                End If
            End If

            Label31.Text = cyfry_slowa(Label13.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label13.Text) Then
                    Label13.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label13.Text)
                Else
                    Label13.BackColor = Color.Tomato
                End If
            End If

            Label32.Text = cyfry_slowa(Label14.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label14.Text) Then
                    Label14.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label14.Text)
                Else
                    Label14.BackColor = Color.Tomato
                End If
            End If
        Else
            ' In the sentinel case, all ten number labels are disabled and painted a flat light
            ' blue. Their word labels keep their previous text.
            Label1.Enabled = False
            Label2.Enabled = False
            Label3.Enabled = False
            Label4.Enabled = False
            Label5.Enabled = False
            Label6.Enabled = False
            Label7.Enabled = False
            Label8.Enabled = False
            Label13.Enabled = False
            Label14.Enabled = False
            Label1.BackColor = Color.FromArgb(105, 184, 255)
            Label2.BackColor = Color.FromArgb(105, 184, 255)
            Label3.BackColor = Color.FromArgb(105, 184, 255)
            Label4.BackColor = Color.FromArgb(105, 184, 255)
            Label5.BackColor = Color.FromArgb(105, 184, 255)
            Label6.BackColor = Color.FromArgb(105, 184, 255)
            Label7.BackColor = Color.FromArgb(105, 184, 255)
            Label8.BackColor = Color.FromArgb(105, 184, 255)
            Label13.BackColor = Color.FromArgb(105, 184, 255)
            Label14.BackColor = Color.FromArgb(105, 184, 255)

        End If


        ' The second row follows the same rule keyed on Label54, pairing Label54→53, 52→51, 50→49,
        ' 48→47, 46→45, 44→43, 42→41, 40→39, 37→35 and 34→9. It has no else branch, so when
        ' Label54 holds 100 the row keeps its old words, colors and enabled state.
        If Label54.Text <> 100 Then


            Label53.Text = cyfry_slowa(Label54.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label54.Text) Then
                    Label54.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label54.Text)
                Else
                    Label54.BackColor = Color.Tomato
                End If
            End If

            Label51.Text = cyfry_slowa(Label52.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label52.Text) Then
                    Label52.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label52.Text)
                Else
                    Label52.BackColor = Color.Tomato
                End If
            End If

            Label49.Text = cyfry_slowa(Label50.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label50.Text) Then
                    Label50.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label50.Text)
                Else
                    Label50.BackColor = Color.Tomato
                End If
            End If

            Label47.Text = cyfry_slowa(Label48.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label48.Text) Then
                    Label48.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label48.Text)
                Else
                    Label48.BackColor = Color.Tomato
                End If
            End If

            Label45.Text = cyfry_slowa(Label46.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label46.Text) Then
                    Label46.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label46.Text)
                Else
                    Label46.BackColor = Color.Tomato
                End If
            End If

            Label43.Text = cyfry_slowa(Label44.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label44.Text) Then
                    Label44.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label44.Text)
                Else
                    Label44.BackColor = Color.Tomato
                End If
            End If

            Label41.Text = cyfry_slowa(Label42.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label42.Text) Then
                    Label42.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label42.Text)
                Else
                    Label42.BackColor = Color.Tomato
                End If
            End If

            Label39.Text = cyfry_slowa(Label40.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label40.Text) Then
                    Label40.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label40.Text)
                Else
                    Label40.BackColor = Color.Tomato
                End If
            End If

            Label35.Text = cyfry_slowa(Label37.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label37.Text) Then
                    Label37.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label37.Text)
                Else
                    Label37.BackColor = Color.Tomato
                End If
            End If

            Label9.Text = cyfry_slowa(Label34.Text).ToString
            If Zapamietywanie_liczb_Class.listaKolorow.Count > 0 Then


                If Not Zapamietywanie_liczb_Class.listaZlychwybranyc.Contains(Label34.Text) Then
                    Label34.BackColor = Zapamietywanie_liczb_Class.listaKolorow(Label34.Text)
                Else
                    Label34.BackColor = Color.Tomato
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs in a fixed order: shrink Panel16 if it does not fit, scale everything, place Panel1 and
    ''' Panel16, wire the handlers, then fill the words. The placement reads sizes produced by
    ''' scaling, and aktualizujSlow runs last so the labels exist in their final layout.
    ''' </summary>
    Private Sub cwiczenie_zapamietywanieLiczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Panel16 is shrunk to end exactly at the bottom edge. For example, with Height 600,
        ' Panel1 at Y 20 with height 400, and Panel16 at 200: 600 < 625, so Panel16 becomes 170
        ' high at Y 430.
        If Me.Height < Panel1.Location.Y + Panel1.Height + 5 + Panel16.Height Then
            Panel16.Height = Me.Height - Panel1.Location.Y - Panel1.Height - 10
            Panel16.Location = New Point(Panel16.Location.X, Panel1.Location.Y + Panel1.Height + 10)
            ' Every child of Panel16 must be a Panel and every child of those a Label, otherwise
            ' the typed loop variables throw InvalidCastException.
            For Each pnl As Panel In Panel16.Controls
                For Each lbl As Label In pnl.Controls
                    If lbl.Dock = DockStyle.Bottom Then lbl.Dock = DockStyle.Top
                    ' Only the 48-point labels are cut to 22-point Arial. A top padding of 25 with
                    ' top-center alignment keeps the smaller text near the top, while the label's
                    ' own Margin supplies the other sides.
                    If lbl.Font.Size = 48 Then

                        lbl.Font = New Font("Arial", 22, FontStyle.Bold)
                        Dim margines As Padding = lbl.Margin
                        lbl.Padding = New Padding(margines.Left, 25, margines.Right, margines.Bottom)
                        lbl.TextAlign = ContentAlignment.TopCenter
                    End If
                Next
            Next
        End If


        ' Design size is 1100 × 680. The control is only scaled down, never up, and by one factor
        ' for both axes. When both sides are short, the smaller ratio wins: 880 × 510 gives 0.8
        ' against 0.75, so 0.75.
        If Me.Width < 1100 Or Me.Height < 680 Then
            ' procent is a single factor below 1 and is passed as both the horizontal and vertical
            ' scale.
            Dim procent As Double
            If Me.Width < 1100 And Me.Height < 680 Then


                If (Me.Width / 1100) <= (Me.Height / 680) Then
                    procent = (Me.Width / 1100)

                Else
                    procent = (Me.Height / 680)

                End If
            Else
                If Me.Width < 1100 Then


                    procent = (Me.Width / 1100)
                Else

                    procent = (Me.Height / 680)
                End If

            End If

            ' FindAllControls is called on Me before ResizeAllControlsproc on the same control,
            ' with the factor computed above.
            Resizer.FindAllControls(Me)
            Resizer.ResizeAllControlsproc(Me, procent, procent, False)
        End If


        ' Pending window messages are processed here, before the positioning below reads the
        ' scaled sizes.
        Application.DoEvents()

        ' Disabled panels raise no mouse clicks, so the moveLeft and moveright handlers wired to
        ' Panel22 and Panel23 below stay inert while these are disabled.
        Panel23.Enabled = False
        Panel22.Enabled = False


        ' Me.Parent is read without a null check, so Load expects the control to already sit in a
        ' parent. A parent shorter than 776 gets the compact layout, with Panel1 at the top and
        ' Panel36 placed 3 pixels below Panel37.
        If Me.Parent.Height < 776 Then


            ' VB's / yields a Double, which is rounded to Integer for Point with halves going to
            ' the even number. For example, (1100 − 900) / 2 gives X 100.
            Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, 3)


            Panel36.Location = New Point(Panel36.Location.X, Panel37.Location.Y + Panel37.Height + 3)
        Else


            Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, (Me.Height - Panel1.Height) / 2)
        End If

        ' The Y chosen above only decides this test. Panel16 either sits 3 pixels under Panel1
        ' when the remaining space is too small, or is anchored 5 pixels above the bottom edge.
        If Me.Height - Panel1.Location.Y - Panel1.Height < Panel16.Height Then


            Panel16.Location = New Point((Me.Width - Panel16.Width) / 2, Panel1.Location.Y + Panel1.Height + 3)
        Else


            Panel16.Location = New Point((Me.Width - Panel16.Width) / 2, Me.Height - Panel16.Height - 5)
        End If


        ' This overrides Panel1's earlier Y, centering it in the space above Panel16 less 10
        ' pixels. For example, with Panel16 at Y 500 and Panel1 300 high, Y becomes 95.
        Panel1.Location = New Point((Me.Width - Panel1.Width) / 2, ((Panel16.Location.Y - 10 - Panel1.Height) / 2))

        ' Each number and word label in Panel16 gets the alpha glow and
        ' Zapamietywanie_liczb_Class.labelClick. Adding the handlers in Load means they are
        ' attached once per load.
        For Each pnl As Panel In Panel16.Controls


            For Each l As Label In pnl.Controls
                AddHandler l.MouseEnter, AddressOf mouseEnterGlow
                AddHandler l.MouseLeave, AddressOf mouseleaveGlow
                AddHandler l.MouseClick, AddressOf Zapamietywanie_liczb_Class.labelClick
            Next
        Next

        ' Label18, Label20 and Label22 and Panel22 form the left control: all four call moveLeft
        ' on click, and the three labels highlight Panel22 on hover.
        AddHandler Label18.MouseEnter, AddressOf mouseEnterGlow2
        AddHandler Label18.MouseLeave, AddressOf mouseleaveGlow2
        AddHandler Label18.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveLeft

        AddHandler Label20.MouseEnter, AddressOf mouseEnterGlow2
        AddHandler Label20.MouseLeave, AddressOf mouseleaveGlow2
        AddHandler Label20.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveLeft

        AddHandler Label22.MouseEnter, AddressOf mouseEnterGlow2
        AddHandler Label22.MouseLeave, AddressOf mouseleaveGlow2
        AddHandler Label22.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveLeft

        AddHandler Panel22.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveLeft

        ' Label17, Label19 and Label21 and Panel23 mirror the left group, calling moveright and
        ' highlighting Panel23.
        AddHandler Label17.MouseEnter, AddressOf mouseEnterGlow3
        AddHandler Label17.MouseLeave, AddressOf mouseleaveGlow3
        AddHandler Label17.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveright

        AddHandler Label19.MouseEnter, AddressOf mouseEnterGlow3
        AddHandler Label19.MouseLeave, AddressOf mouseleaveGlow3
        AddHandler Label19.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveright

        AddHandler Label21.MouseEnter, AddressOf mouseEnterGlow3
        AddHandler Label21.MouseLeave, AddressOf mouseleaveGlow3
        AddHandler Label21.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveright

        AddHandler Panel23.MouseClick, AddressOf Zapamietywanie_liczb_Class.moveright

        Panel1.Visible = True
        aktualizujSlow()

    End Sub


    ''' <summary>
    ''' Raises the label's alpha to 255 and keeps its RGB. Tomato labels are skipped so the
    ''' wrong-answer marking is not altered.
    ''' </summary>
    Public Sub mouseEnterGlow(sender As Object, e As EventArgs)
        If CType(sender, Label).BackColor <> Color.Tomato Then
            Dim c As Color = CType(sender, Label).BackColor
            CType(sender, Label).BackColor = Color.FromArgb(255, c)
        End If
    End Sub
    ''' <summary>
    ''' Always sets alpha to 150 regardless of the starting alpha. For example, a label painted with
    ''' alpha 255 from listaKolorow ends at 150 after its first hover.
    ''' </summary>
    Public Sub mouseleaveGlow(sender As Object, e As EventArgs)
        If CType(sender, Label).BackColor <> Color.Tomato Then
            Dim c As Color = CType(sender, Label).BackColor
            CType(sender, Label).BackColor = Color.FromArgb(150, c)
        End If
    End Sub
    ''' <summary>
    ''' Besides making the label opaque, it tints Panel22 with blue at alpha 100. That tint happens
    ''' only when the hovered label is not Tomato.
    ''' </summary>
    Public Sub mouseEnterGlow2(sender As Object, e As EventArgs)
        If CType(sender, Label).BackColor <> Color.Tomato Then
            Panel22.BackColor = Color.FromArgb(100, Color.Blue)
            Dim c As Color = CType(sender, Label).BackColor
            CType(sender, Label).BackColor = Color.FromArgb(255, c)
        End If
    End Sub
    ''' <summary>
    ''' Resets Panel22 to fully transparent blue (alpha 0) and drops the label to alpha 150,
    ''' skipping Tomato labels as on enter.
    ''' </summary>
    Public Sub mouseleaveGlow2(sender As Object, e As EventArgs)
        If CType(sender, Label).BackColor <> Color.Tomato Then
            Dim c As Color = CType(sender, Label).BackColor
            Panel22.BackColor = Color.FromArgb(0, Color.Blue)
            CType(sender, Label).BackColor = Color.FromArgb(150, c)
        End If
    End Sub
    ''' <summary>
    ''' Same as mouseEnterGlow2 but tints Panel23, the panel grouped with the moveright labels.
    ''' </summary>
    Public Sub mouseEnterGlow3(sender As Object, e As EventArgs)
        If CType(sender, Label).BackColor <> Color.Tomato Then
            Panel23.BackColor = Color.FromArgb(100, Color.Blue)
            Dim c As Color = CType(sender, Label).BackColor
            CType(sender, Label).BackColor = Color.FromArgb(255, c)
        End If
    End Sub
    ''' <summary>
    ''' Clears Panel23's tint to alpha 0 and returns the label to alpha 150, skipping Tomato labels.
    ''' </summary>
    Public Sub mouseleaveGlow3(sender As Object, e As EventArgs)
        If CType(sender, Label).BackColor <> Color.Tomato Then
            Dim c As Color = CType(sender, Label).BackColor
            Panel23.BackColor = Color.FromArgb(0, Color.Blue)
            CType(sender, Label).BackColor = Color.FromArgb(150, c)
        End If
    End Sub


End Class
