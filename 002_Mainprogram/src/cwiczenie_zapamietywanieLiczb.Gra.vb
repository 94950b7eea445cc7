' Runs a UserControl screen with two rows of ten numbered labels, 0-9 and 10-19, that the player
' pages through and picks from. start prepares a round through Zapamietywanie_liczb_Class and
' resets the numbering. Button1 then hands the first row to StartTestu and switches control from
' the Left/Right panels Panel22 and Panel23 to Panel16. ProcessCmdKey turns arrow and digit keys
' into the same actions as clicks. Paging swaps which panel of each pair is in front and adds 20
' (or 10) to one row, which changes the numbers the digit keys reach. The fields
' listajuzjestzwiekszajaca and pozycjaslow, shared by stronaNizej and stronaWyzej, track the
' arrangement and page, and Panel36 and Panel37 gate Down and Up so that after the first move the
' two alternate.
Partial Public Class cwiczenie_zapamietywanieLiczb
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets up a round for level lewel. It shows the panels and labels, lets
    ''' Zapamietywanie_liczb_Class prepare the numbers and the twenty row labels, enables Panel22
    ''' and Panel23, and clears the score in both punkty and Label36. listajuzjestzwiekszajaca
    ''' starts True, so the first Down renumbers the Label1-Label14 row. Zeruj runs after
    ''' przygotujPanel, so those twenty labels end up with the texts 0 to 19 whatever przygotujPanel
    ''' put in them.
    ''' </summary>
    Public Sub start(ByVal lewel As Integer)
        _lewel = lewel
        Panel9.Visible = True
        Panel8.Visible = True
        Panel7.Visible = True
        Panel15.Visible = True
        Panel4.Visible = True
        Panel5.Visible = True
        Panel6.Visible = True
        Label21.Enabled = True
        Label19.Enabled = True
        Label17.Enabled = True
        Label18.Enabled = True
        Label20.Enabled = True
        Label21.Enabled = True
        Zapamietywanie_liczb_Class.przygotujLiczby(Label15, lewel, Panel9, Panel8, Panel7, Panel15, Panel4, Panel5, Panel6, Label22, Label20, Label18, Label16, Label17, Label19, Label21)
        Zapamietywanie_liczb_Class.przygotujPanel(Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label13, Label14, Label54, Label52, Label50, Label48, Label46, Label44, Label42, Label40, Label37, Label34)
        Panel22.Enabled = True
        Panel23.Enabled = True
        listajuzjestzwiekszajaca = True
        ' Assigning the Integer 0 to Text stores the string "0", so the shown score and punkty
        ' start from zero together.
        Label36.Text = 0
        Zapamietywanie_liczb_Class.punkty = 0
        Zeruj()
        ' Focus returns to the control so that arrow and digit keys reach ProcessCmdKey.
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Returns paging to the first page. pozycjaslow becomes 0 and Up is blocked through Panel37.
    ''' The first row, Label1-Label14, is numbered 0-9 and the second row, Label54-Label34, is
    ''' numbered 10-19, in the slot order the digit keys 1-9 then 0 use. stronaNizej and stronaWyzej
    ''' do arithmetic on these texts, so the texts must stay numeric.
    ''' </summary>
    Private Sub Zeruj()
        pozycjaslow = 0
        Panel37.Enabled = False
        Label1.Text = "0"
        Label2.Text = "1"
        Label3.Text = "2"
        Label4.Text = "3"
        Label5.Text = "4"
        Label6.Text = "5"
        Label7.Text = "6"
        Label8.Text = "7"
        Label13.Text = "8"
        Label14.Text = "9"

        Label54.Text = "10"
        Label52.Text = "11"
        Label50.Text = "12"
        Label48.Text = "13"
        Label46.Text = "14"
        Label44.Text = "15"
        Label42.Text = "16"
        Label40.Text = "17"
        Label37.Text = "18"
        Label34.Text = "19"

    End Sub
    ''' <summary>
    ''' Starts the test once. Button1 is disabled so it can't restart the test, and Panel16 is
    ''' enabled so Up, Down and the digits work in ProcessCmdKey. StartTestu gets Label36 and the
    ''' first row only. Disabling Panel22 and Panel23 afterwards also blocks Right and Left, because
    ''' ProcessCmdKey checks their Enabled state.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Panel16.Enabled = True
        Zapamietywanie_liczb_Class.StartTestu(Label36, Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label13, Label14)
        Panel22.Enabled = False
        Panel23.Enabled = False
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Alpha 100 of 255 gives a partly see-through blue highlight while the pointer is over
    ''' Panel22; MouseLeave sets alpha 0, which is fully transparent.
    ''' </summary>
    Private Sub Panel22_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel22.MouseEnter
        Panel22.BackColor = Color.FromArgb(100, Color.Blue)
    End Sub
    Private Sub Panel22_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel22.MouseLeave
        Panel22.BackColor = Color.FromArgb(0, Color.Blue)
    End Sub

    ''' <summary>
    ''' Same hover highlight for Panel23, the panel tied to the Right key.
    ''' </summary>
    Private Sub Panel23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel23.MouseEnter
        Panel23.BackColor = Color.FromArgb(100, Color.Blue)
    End Sub
    Private Sub Panel23_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel23.MouseLeave
        Panel23.BackColor = Color.FromArgb(0, Color.Blue)
    End Sub
    ''' <summary>
    ''' Arrow and digit keys are reported handled by the final Return True. Keys that match none
    ''' of the branches, including those with modifiers, since keyData carries the modifier bits
    ''' (Shift+Right is not Keys.Right), go to the normal key processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Arrow keys are always consumed here, even when the gating panel is disabled and nothing
        ' happens. Right and Left follow Panel23 and Panel22, which Button1_Click disables. Down
        ' and Up need Panel16 to be visible and enabled, plus Panel36 or Panel37 respectively.
        If keyData = Keys.Right Or keyData = Keys.Left Or keyData = Keys.Up Or keyData = Keys.Down Then
            Select Case keyData
                Case Keys.Right
                    If (Panel23.Enabled) Then
                        Zapamietywanie_liczb_Class.moveright()
                    End If
                Case Keys.Left
                    If (Panel22.Enabled) Then
                        Zapamietywanie_liczb_Class.moveLeft()
                    End If

                Case Keys.Down

                    If (Panel16.Visible And Panel16.Enabled) Then
                        If (Panel36.Enabled) Then
                            stronaNizej()
                        End If

                    End If
                Case Keys.Up

                    If (Panel16.Visible And Panel16.Enabled) Then
                        If (Panel37.Enabled) Then
                            stronaWyzej()
                        End If

                    End If

            End Select
        ElseIf keyData = Keys.D0 Or keyData = Keys.D1 Or keyData = Keys.D2 Or keyData = Keys.D3 Or keyData = Keys.D4 Or keyData = Keys.D5 Or keyData = Keys.D6 Or keyData = Keys.D7 Or keyData = Keys.D8 Or keyData = Keys.D9 Then
            ' Digits do nothing until Button1_Click enables Panel16, but they are still reported
            ' as handled.
            If (Panel16.Visible And Panel16.Enabled) Then

                Select Case keyData
                    Case Keys.D1
                        ' Each digit has a pair of panels, one per row, and the one higher on the
                        ' control (smaller Y) decides which label is picked. D1 pairs
                        ' Panel10/Label1 with Panel35/Label54, and so on. On equal Y the
                        ' second-row label wins, because the test is strict. labelClick gets the
                        ' label as sender and Nothing as the event args.
                        If (Panel10.Location.Y < Panel35.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label1, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label54, Nothing)
                        End If
                    Case Keys.D2

                        If (Panel11.Location.Y < Panel34.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label2, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label52, Nothing)
                        End If
                    Case Keys.D3

                        If (Panel13.Location.Y < Panel33.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label3, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label50, Nothing)
                        End If
                    Case Keys.D4

                        If (Panel14.Location.Y < Panel32.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label4, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label48, Nothing)
                        End If
                    Case Keys.D5

                        If (Panel15.Location.Y < Panel31.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label5, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label46, Nothing)
                        End If
                    Case Keys.D6

                        If (Panel17.Location.Y < Panel30.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label6, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label44, Nothing)
                        End If
                    Case Keys.D7

                        If (Panel18.Location.Y < Panel29.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label7, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label42, Nothing)
                        End If
                    Case Keys.D8

                        If (Panel19.Location.Y < Panel28.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label8, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label40, Nothing)
                        End If
                    Case Keys.D9

                        If (Panel20.Location.Y < Panel27.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label13, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label37, Nothing)
                        End If
                    ' D0 is the tenth slot, after D9, which matches the 9 and 19 that Zeruj gives
                    ' Label14 and Label34.
                    Case Keys.D0

                        If (Panel21.Location.Y < Panel24.Location.Y) Then
                            Zapamietywanie_liczb_Class.labelClick(Label14, Nothing)
                        Else
                            Zapamietywanie_liczb_Class.labelClick(Label34, Nothing)
                        End If
                End Select
            End If
        Else
            ' Any other key, including an arrow or digit with a modifier, gets the base handling
            ' and its return value.
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function


    ''' <summary>
    ''' Moves down one page. It enables Up through Panel37, renumbers one row, swaps which panel of
    ''' each pair is in front, and starts a timer. The existing lines at the end then block Down and
    ''' raise pozycjaslow. With listajuzjestzwiekszajaca True, the Label1-Label14 row gets 20 added.
    ''' With it False, the Label54-Label34 row gets 20 added, or 10 if pozycjaslow is 0.
    ''' </summary>
    Private Sub stronaNizej()
        Panel37.Enabled = True
        gora = True
        ' Text + 20 works because, given a String and a number, the VB + operator converts the
        ' text to a number and adds: "3" + 20 gives 23, stored back as "23". Text that isn't
        ' numeric throws InvalidCastException. Both pozycjaslow branches do the same here. From
        ' the start state, Label1-Label14 go from 0-9 to 20-29, while Label54-Label34 keep 10-19.
        If (listajuzjestzwiekszajaca) Then
            If (pozycjaslow = 0) Then
                Label54.Text = Label54.Text
                Label1.Text = Label1.Text + 20
                Label52.Text = Label52.Text
                Label2.Text = Label2.Text + 20
                Label50.Text = Label50.Text
                Label3.Text = Label3.Text + 20
                Label48.Text = Label48.Text
                Label4.Text = Label4.Text + 20
                Label46.Text = Label46.Text
                Label5.Text = Label5.Text + 20
                Label44.Text = Label44.Text
                Label6.Text = Label6.Text + 20
                Label42.Text = Label42.Text
                Label7.Text = Label7.Text + 20
                Label40.Text = Label40.Text
                Label8.Text = Label8.Text + 20
                Label37.Text = Label37.Text
                Label13.Text = Label13.Text + 20
                Label34.Text = Label34.Text
                Label14.Text = Label14.Text + 20
            Else
                Label54.Text = Label54.Text
                Label1.Text = Label1.Text + 20
                Label52.Text = Label52.Text
                Label2.Text = Label2.Text + 20
                Label50.Text = Label50.Text
                Label3.Text = Label3.Text + 20
                Label48.Text = Label48.Text
                Label4.Text = Label4.Text + 20
                Label46.Text = Label46.Text
                Label5.Text = Label5.Text + 20
                Label44.Text = Label44.Text
                Label6.Text = Label6.Text + 20
                Label42.Text = Label42.Text
                Label7.Text = Label7.Text + 20
                Label40.Text = Label40.Text
                Label8.Text = Label8.Text + 20
                Label37.Text = Label37.Text
                Label13.Text = Label13.Text + 20
                Label34.Text = Label34.Text
                Label14.Text = Label14.Text + 20
            End If
        Else
            ' Second-row renumbering: with pozycjaslow at 1, 10-19 becomes 30-39; at 0, the +10
            ' turns 10-19 into 20-29.
            If (pozycjaslow > 0) Then
                Label1.Text = Label1.Text
                Label54.Text = Label54.Text + 20
                Label52.Text = Label52.Text + 20
                Label2.Text = Label2.Text
                Label50.Text = Label50.Text + 20
                Label3.Text = Label3.Text
                Label48.Text = Label48.Text + 20
                Label4.Text = Label4.Text
                Label46.Text = Label46.Text + 20
                Label5.Text = Label5.Text
                Label44.Text = Label44.Text + 20
                Label6.Text = Label6.Text
                Label42.Text = Label42.Text + 20
                Label7.Text = Label7.Text
                Label40.Text = Label40.Text + 20
                Label8.Text = Label8.Text
                Label37.Text = Label37.Text + 20
                Label13.Text = Label13.Text
                Label34.Text = Label34.Text + 20
                Label14.Text = Label14.Text

            Else
                Label1.Text = Label1.Text
                Label54.Text = Label54.Text + 10
                Label52.Text = Label52.Text + 10
                Label2.Text = Label2.Text
                Label50.Text = Label50.Text + 10
                Label3.Text = Label3.Text
                Label48.Text = Label48.Text + 10
                Label4.Text = Label4.Text
                Label46.Text = Label46.Text + 10
                Label5.Text = Label5.Text
                Label44.Text = Label44.Text + 10
                Label6.Text = Label6.Text
                Label42.Text = Label42.Text + 10
                Label7.Text = Label7.Text
                Label40.Text = Label40.Text + 10
                Label8.Text = Label8.Text
                Label37.Text = Label37.Text + 10
                Label13.Text = Label13.Text
                Label34.Text = Label34.Text + 10
                Label14.Text = Label14.Text

            End If
        End If


        ' Each pair trades places in the z-order. In both branches locN takes the location of the
        ' panel sent back and locN_u that of the panel brought forward. With the flag True, the
        ' panels the digit keys pair with Label1-Label14 go back, Panel35 and its partners come
        ' forward, and Timer1 starts; otherwise the reverse happens and Timer2 starts. The flag
        ' then flips, so the next move starts from the other arrangement.
        If (listajuzjestzwiekszajaca) Then
            loc1 = Panel10.Location
            loc1_u = Panel35.Location
            loc2 = Panel11.Location
            loc2_u = Panel34.Location
            loc3 = Panel13.Location
            loc3_u = Panel33.Location
            loc4 = Panel14.Location
            loc4_u = Panel32.Location
            loc5 = Panel15.Location

            loc5_u = Panel31.Location
            loc6 = Panel17.Location
            loc6_u = Panel30.Location
            loc7 = Panel18.Location
            loc7_u = Panel29.Location
            loc8 = Panel19.Location
            loc8_u = Panel28.Location
            loc9 = Panel20.Location
            loc9_u = Panel27.Location
            loc10 = Panel21.Location
            loc10_u = Panel24.Location

            Panel10.SendToBack()
            Panel35.BringToFront()

            Panel34.BringToFront()
            Panel11.SendToBack()

            Panel33.BringToFront()
            Panel13.SendToBack()
            Panel32.BringToFront()
            Panel14.SendToBack()
            Panel31.BringToFront()
            Panel15.SendToBack()
            Panel30.BringToFront()
            Panel17.SendToBack()
            Panel29.BringToFront()
            Panel18.SendToBack()
            Panel28.BringToFront()
            Panel19.SendToBack()
            Panel27.BringToFront()
            Panel20.SendToBack()
            Panel24.BringToFront()
            Panel21.SendToBack()
            Timer1.Start()
            listajuzjestzwiekszajaca = False
        Else
            loc1 = Panel35.Location
            loc1_u = Panel10.Location
            loc2_u = Panel11.Location
            loc2 = Panel34.Location
            loc3_u = Panel13.Location
            loc3 = Panel33.Location
            loc4_u = Panel14.Location
            loc4 = Panel32.Location
            loc5_u = Panel15.Location
            loc5 = Panel31.Location
            loc6_u = Panel17.Location
            loc6 = Panel30.Location
            loc7_u = Panel18.Location
            loc7 = Panel29.Location
            loc8_u = Panel19.Location
            loc8 = Panel28.Location
            loc9_u = Panel20.Location
            loc9 = Panel27.Location
            loc10_u = Panel21.Location
            loc10 = Panel24.Location


            Panel35.SendToBack()
            Panel10.BringToFront()
            Panel34.SendToBack()
            Panel11.BringToFront()
            Panel33.SendToBack()
            Panel13.BringToFront()
            Panel32.SendToBack()
            Panel14.BringToFront()
            Panel31.SendToBack()
            Panel15.BringToFront()
            Panel30.SendToBack()
            Panel17.BringToFront()
            Panel29.SendToBack()
            Panel18.BringToFront()
            Panel28.SendToBack()
            Panel19.BringToFront()
            Panel27.SendToBack()
            Panel20.BringToFront()
            Panel24.SendToBack()
            Panel21.BringToFront()
            Timer2.Start()
            listajuzjestzwiekszajaca = True

        End If
        ' ProcessCmdKey checks Panel36.Enabled, so Down stays blocked until stronaWyzej enables Panel36
        ' again.
        Panel36.Enabled = False
        ' pozycjaslow is the number of pages below the first; stronaWyzej lowers it by one.
        pozycjaslow += 1
        ' Focus comes back here after a Panel36 click so the keys keep reaching ProcessCmdKey.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' A click pages down like the Down key, but without the Panel16 check that ProcessCmdKey
    ''' makes; a disabled Panel36 raises no Click.
    ''' </summary>
    Private Sub Panel36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel36.Click
        stronaNizej()
    End Sub
    ''' <summary>
    ''' Moves up one page, undoing stronaNizej. Here the row that is renumbered is the one brought
    ''' forward. After one Down, the row Label1-Label14 goes from 20-29 back to 0-9 and returns to
    ''' the front.
    ''' </summary>
    Private Sub stronaWyzej()
        ' Down is allowed again and Up is blocked at once; gora False records that the last move
        ' was Up, the reverse of stronaNizej.
        Panel36.Enabled = True
        Panel37.Enabled = False
        gora = False
        ' Subtracts 20 from one row. With the flag False, the Label1-Label14 row loses 20, so 23
        ' becomes 3. With it True, the Label54-Label34 row loses 20, so 30-39 becomes 10-19. Like
        ' the additions, this needs numeric text.
        If (Not listajuzjestzwiekszajaca) Then
            Label1.Text = Label1.Text - 20
            Label54.Text = Label54.Text

            Label52.Text = Label52.Text
            Label2.Text = Label2.Text - 20
            Label50.Text = Label50.Text
            Label3.Text = Label3.Text - 20
            Label48.Text = Label48.Text
            Label4.Text = Label4.Text - 20
            Label46.Text = Label46.Text
            Label5.Text = Label5.Text - 20
            Label44.Text = Label44.Text
            Label6.Text = Label6.Text - 20
            Label42.Text = Label42.Text
            Label7.Text = Label7.Text - 20
            Label40.Text = Label40.Text
            Label8.Text = Label8.Text - 20
            Label37.Text = Label37.Text
            Label13.Text = Label13.Text - 20
            Label34.Text = Label34.Text
            Label14.Text = Label14.Text - 20

        Else
            Label54.Text = Label54.Text - 20
            Label1.Text = Label1.Text
            Label52.Text = Label52.Text - 20
            Label2.Text = Label2.Text
            Label50.Text = Label50.Text - 20
            Label3.Text = Label3.Text
            Label48.Text = Label48.Text - 20
            Label4.Text = Label4.Text
            Label46.Text = Label46.Text - 20
            Label5.Text = Label5.Text
            Label44.Text = Label44.Text - 20
            Label6.Text = Label6.Text
            Label42.Text = Label42.Text - 20
            Label7.Text = Label7.Text
            Label40.Text = Label40.Text - 20
            Label8.Text = Label8.Text
            Label37.Text = Label37.Text - 20
            Label13.Text = Label13.Text
            Label34.Text = Label34.Text - 20
            Label14.Text = Label14.Text

        End If

        ' Same z-order swap as in stronaNizej, chosen by the flag. With it False, the
        ' Label1-Label14 panels return to the front and Timer2 starts. With it True, Panel35 and
        ' its partners come forward and Timer1 starts. locN again holds the location of the panel
        ' sent back and locN_u that of the panel brought forward.
        If (Not listajuzjestzwiekszajaca) Then
            loc1 = Panel35.Location
            loc1_u = Panel10.Location
            loc2_u = Panel11.Location
            loc2 = Panel34.Location
            loc3_u = Panel13.Location
            loc3 = Panel33.Location
            loc4_u = Panel14.Location
            loc4 = Panel32.Location
            loc5_u = Panel15.Location
            loc5 = Panel31.Location
            loc6_u = Panel17.Location
            loc6 = Panel30.Location
            loc7_u = Panel18.Location
            loc7 = Panel29.Location
            loc8_u = Panel19.Location
            loc8 = Panel28.Location
            loc9_u = Panel20.Location
            loc9 = Panel27.Location
            loc10_u = Panel21.Location
            loc10 = Panel24.Location


            Panel35.SendToBack()
            Panel10.BringToFront()
            Panel34.SendToBack()
            Panel11.BringToFront()
            Panel33.SendToBack()
            Panel13.BringToFront()
            Panel32.SendToBack()
            Panel14.BringToFront()
            Panel31.SendToBack()
            Panel15.BringToFront()
            Panel30.SendToBack()
            Panel17.BringToFront()
            Panel29.SendToBack()
            Panel18.BringToFront()
            Panel28.SendToBack()
            Panel19.BringToFront()
            Panel27.SendToBack()
            Panel20.BringToFront()
            Panel24.SendToBack()
            Panel21.BringToFront()
            ' DoEvents processes waiting window messages, such as the repaint for the new z-order,
            ' before the timer starts.
            Application.DoEvents()
            Timer2.Start()
            listajuzjestzwiekszajaca = True

        Else
            loc1 = Panel10.Location
            loc1_u = Panel35.Location
            loc2 = Panel11.Location
            loc2_u = Panel34.Location
            loc3 = Panel13.Location
            loc3_u = Panel33.Location
            loc4 = Panel14.Location
            loc4_u = Panel32.Location
            loc5 = Panel15.Location

            loc5_u = Panel31.Location
            loc6 = Panel17.Location
            loc6_u = Panel30.Location
            loc7 = Panel18.Location
            loc7_u = Panel29.Location
            loc8 = Panel19.Location
            loc8_u = Panel28.Location
            loc9 = Panel20.Location
            loc9_u = Panel27.Location
            loc10 = Panel21.Location
            loc10_u = Panel24.Location

            Panel10.SendToBack()
            Panel35.BringToFront()

            Panel34.BringToFront()
            Panel11.SendToBack()

            Panel33.BringToFront()
            Panel13.SendToBack()
            Panel32.BringToFront()
            Panel14.SendToBack()
            Panel31.BringToFront()
            Panel15.SendToBack()
            Panel30.BringToFront()
            Panel17.SendToBack()
            Panel29.BringToFront()
            Panel18.SendToBack()
            Panel28.BringToFront()
            Panel19.SendToBack()
            Panel27.BringToFront()
            Panel20.SendToBack()
            Panel24.BringToFront()
            Panel21.SendToBack()
            Application.DoEvents()
            Timer1.Start()
            listajuzjestzwiekszajaca = False
        End If
        ' Up stays blocked until stronaNizej enables Panel37 again.
        Panel37.Enabled = False
        ' After a Down and then an Up, pozycjaslow is back at 0, the value Zeruj sets.
        pozycjaslow -= 1
        Me.Focus()
    End Sub

    ''' <summary>
    ''' A click pages up like the Up key, again without the Panel16 check; while Panel37 is disabled
    ''' it raises no Click.
    ''' </summary>
    Private Sub Panel37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel37.Click
        stronaWyzej()
    End Sub
End Class
