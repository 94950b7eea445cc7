''' <summary>
''' Covers a host panel with a sliding panel and runs a line-by-line reveal exercise driven by one
''' button. TworzMigotka builds or rebuilds the cover on a given panel and must run before any
''' click, because it sets the row height, the row count and the button. Button_Click alternates
''' between two steps. A flash step uncovers the next row for half a second and then covers it
''' again. A reveal step shrinks the cover by one row and leaves that row visible. At the last row
''' the cover drops four more rows, the button hides, and checker asks the open exercise form to
''' refresh itself.
''' </summary>
Public Class zaslonka_2

    ''' <summary>
    ''' Rows passed so far. It is compared with iloscWierszy to detect the end, and only
    ''' Button_Click resets it to 0.
    ''' </summary>
    Dim polozenieWiersza As Integer = 0
    ''' <summary>
    ''' Cover panel docked to the bottom of the host panel. Lowering its Height uncovers text from
    ''' the top down.
    ''' </summary>
    Dim migotek As Panel = New Panel
    Dim iloscWierszy As Integer
    Dim M As New Button
    ''' <summary>
    ''' Height of one text row in pixels, as passed to TworzMigotka. Every flash and reveal moves
    ''' the cover by this amount.
    ''' </summary>
    Dim wysokosckomurek As Integer = 0
    Dim koncentrator As Boolean = False 'ta zmienna jest po to aby zabezpieczyc fakt aby zaslonka nie tworzyla sie dwa razy, co powodowalo by bledy na przycisku
    ''' <summary>
    ''' Phase flag: True means the next click flashes a row, False means it reveals the row just
    ''' flashed.
    ''' </summary>
    Dim tester As Boolean = True
    Dim ktora_forma As Integer
    ''' <summary>
    ''' Counts rows inside a group. When it reaches a multiple of 4, the next flash click is
    ''' replaced by a 30 px shift.
    ''' </summary>
    Dim kontrolerWiersza As Integer = 1


    ''' <summary>
    ''' Can be called again on the same instance. It detaches the button and disposes the old layout
    ''' before building a new one, but it does not reset polozenieWiersza.
    ''' </summary>
    Public Sub TworzMigotka(ByRef _panel As Panel, wysKomurki As Integer, ktf As Integer)



        Dim wysokoscPodwstawy As Integer = _panel.Height
        ' The button is reused across calls, so it is removed from its previous table before being
        ' added to the new one.
        If M.Parent IsNot Nothing Then M.Parent.Controls.Remove(M)
        ' ToList takes a snapshot so that disposing children does not change the collection being
        ' looped over.
        For Each staryUklad As Control In migotek.Controls.Cast(Of Control).ToList()
            staryUklad.Dispose()
        Next
        migotek.Controls.Clear()
        M.Controls.Clear()

        wysokosckomurek = wysKomurki
        ' Whole rows that fit in the panel, e.g. 470 / 30 = 15.67, which floors to 15.
        iloscWierszy = Math.Floor(wysokoscPodwstawy / (wysKomurki))
        ' Rounds down to a multiple of 4: 15 becomes 4 * Floor(3.75) = 12, so a partial group of
        ' rows is never counted.
        iloscWierszy = 4 * Math.Floor(iloscWierszy / 4)
        ktora_forma = ktf


        migotek.Visible = True

        Dim cos As New TableLayoutPanel
        cos.ColumnCount = 3
        cos.RowCount = 3
        cos.Dock = DockStyle.Top

        cos.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        cos.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        cos.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        ' Leaves the top 30 px of the host panel uncovered, which matches the 30 px first row of
        ' the button table.
        migotek.Height = _panel.Height - 30
        migotek.Dock = DockStyle.Bottom

        cos.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        cos.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        '_panel jest przesłone panelem migotek; _panel musi być zwężony zgodnie z wielkością żądaną.
        'wewnętrzy wiersza pannel.height musi się równać wysokośći wiersza

        _panel.Controls.Add(migotek)
        ' Puts the cover above the host panel's other children so the text beneath stays hidden.
        migotek.BringToFront()

        If (koncentrator = False) Then
            With M
                .Text = "Start"
                .Visible = True
                AddHandler .Click, AddressOf Button_Click
            End With
        End If

        ' The middle column is a fixed 80 px between two 50% columns, so the button stays centred.
        cos.Controls.Add(M, 1, 0)
        migotek.Controls.Add(cos)
        M.Visible = True
        M.Enabled = True
        M.Parent.Focus()
        M.Select()
        ' Every rebuild starts in the flash phase with the group counter back at 1.
        tester = True
        koncentrator = True
        kontrolerWiersza = 1 '  wiersze odkrywanego tekstu

    End Sub

    Sub Button_Click(sender As Object, e As System.EventArgs)

        If tester = True Then

            ' Disabled while the step runs, so clicks made during the pause cannot start another
            ' step.
            M.Enabled = False

            ' Flash: shrink by one row, repaint, wait 500 ms, restore. The row is visible only
            ' during the pause.
            If polozenieWiersza = 0 Then
                M.Text = "Odsłoń"
                migotek.Height -= (wysokosckomurek)
                ' DoEvents repaints before Sleep blocks the UI thread. Without it the change would
                ' not show during the wait.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek.Height += (wysokosckomurek)
                kontrolerWiersza += 1
                polozenieWiersza += 1
                M.Enabled = True
                M.Focus()
                tester = False
            Else

                ' E.g. after three flashes the counter is 4. This click instead lowers the cover
                ' by 30 px and resets the counter to 1. tester stays True, so the next click
                ' flashes again.
                If kontrolerWiersza Mod 4 = 0 Then
                    M.Enabled = True
                    kontrolerWiersza = 1
                    migotek.Height -= 30
                    polozenieWiersza += 1
                Else
                    M.Enabled = False
                    M.Text = "Odsłoń"
                    migotek.Height -= (wysokosckomurek)
                    Application.DoEvents()
                    Threading.Thread.Sleep(500)
                    Application.DoEvents()
                    migotek.Height += (wysokosckomurek)
                    polozenieWiersza += 1
                    M.Enabled = True
                    M.Focus()
                    tester = False
                    kontrolerWiersza += 1
                End If
            End If
            M.Focus()
        Else
            ' Reveal phase: each branch lowers the cover for good and puts tester back to True.
            M.Enabled = False

            If polozenieWiersza = 0 Then
                M.Enabled = False
                migotek.Height -= (wysokosckomurek)
                tester = True


                M.Text = "Następny"
                M.Enabled = True
            ElseIf polozenieWiersza = iloscWierszy - 1 Then
                migotek.Height -= wysokosckomurek * 4
                polozenieWiersza = 0
                M.Visible = False
                M.Enabled = True

                tester = True
                ' Lets the final uncovering paint and stay on screen for one second before the
                ' form is refreshed.
                Application.DoEvents()
                Threading.Thread.Sleep(1000)
                Application.DoEvents()
                M.Text = "Start"
                checker()
                Return
            ElseIf polozenieWiersza > iloscWierszy Then
                M.Visible = False
                Return
            Else
                M.Enabled = False
                migotek.Height -= wysokosckomurek
                M.Text = "Następny"
                tester = True
                M.Enabled = True
            End If
            M.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reaches forms through their default instances. Only the first matching form type in this
    ''' order is handled.
    ''' </summary>
    Private Sub checker()
        ' Each branch calls Refresh_me on whichever of two exercise controls is currently inside
        ' that form's panel. If neither is there, nothing is refreshed.
        If Application.OpenForms.OfType(Of poszerzanie_pola_widzenia_tekst_z_linia).Any Then
            poszerzanie_pola_widzenia_tekst_z_linia.StaraWersja.Refresh_me()
        ElseIf Application.OpenForms.OfType(Of LiniaItrzySlowa).Any Then
            LiniaItrzySlowa.StaraWersja.Refresh_me()
        ElseIf Application.OpenForms.OfType(Of dzien1).Any Then
            If dzien1.Panel3_nieRes.Controls.Contains(dzien1.dzien1_zadanie3) Then
                dzien1.dzien1_zadanie3.Refresh_me()
            ElseIf dzien1.Panel3_nieRes.Controls.Contains(dzien1.dzien1_zadanie4) Then
                dzien1.dzien1_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien2).Any Then
            If dzien2.Panel3_nieRes.Controls.Contains(dzien2.dzien2_zadanie3) Then
                dzien2.dzien2_zadanie3.Refresh_me()
            ElseIf dzien2.Panel3_nieRes.Controls.Contains(dzien2.dzien2_zadanie4) Then
                dzien2.dzien2_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
            If dzien3.Panel3_nieRes.Controls.Contains(dzien3.dzien3_zadanie3) Then
                dzien3.dzien3_zadanie3.Refresh_me()
            ElseIf dzien3.Panel3_nieRes.Controls.Contains(dzien3.dzien3_zadanie4) Then
                dzien3.dzien3_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien4).Any Then
            If dzien4.Panel3_nieRes.Controls.Contains(dzien4.dzien4_zadanie3) Then
                dzien4.dzien4_zadanie3.Refresh_me()
            ElseIf dzien4.Panel3_nieRes.Controls.Contains(dzien4.dzien4_zadanie4) Then
                dzien4.dzien4_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien5).Any Then
            If dzien5.Panel3_nieRes.Controls.Contains(dzien5.dzien5_zadanie3) Then
                dzien5.dzien5_zadanie3.Refresh_me()
            ElseIf dzien5.Panel3_nieRes.Controls.Contains(dzien5.dzien5_zadanie4) Then
                dzien5.dzien5_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
            ' The dzien6 to dzien10 forms check Panel3 for tasks 5 and 4, while the earlier forms
            ' check Panel3_nieRes for tasks 3 and 4.
            If dzien6.Panel3.Controls.Contains(dzien6.dzien6_zadanie5) Then
                dzien6.dzien6_zadanie5.Refresh_me()
            ElseIf dzien6.Panel3.Controls.Contains(dzien6.dzien6_zadanie4) Then
                dzien6.dzien6_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien7).Any Then
            If dzien7.Panel3.Controls.Contains(dzien7.dzien7_zadanie5) Then
                dzien7.dzien7_zadanie5.Refresh_me()
            ElseIf dzien7.Panel3.Controls.Contains(dzien7.dzien7_zadanie4) Then
                dzien7.dzien7_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
            If dzien8.Panel3.Controls.Contains(dzien8.dzien8_zadanie5) Then
                dzien8.dzien8_zadanie5.Refresh_me()
            ElseIf dzien8.Panel3.Controls.Contains(dzien8.dzien8_zadanie4) Then
                dzien8.dzien8_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
            If dzien9.Panel3.Controls.Contains(dzien9.dzien9_zadanie5) Then
                dzien9.dzien9_zadanie5.Refresh_me()
            ElseIf dzien9.Panel3.Controls.Contains(dzien9.dzien9_zadanie4) Then
                dzien9.dzien9_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
            If dzien10.Panel3.Controls.Contains(dzien10.dzien10_zadanie5) Then
                dzien10.dzien10_zadanie5.Refresh_me()
            ElseIf dzien10.Panel3.Controls.Contains(dzien10.dzien10_zadanie4) Then
                dzien10.dzien10_zadanie4.Refresh_me()
            End If
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            If losowe_treningi.Panel3_nieRes.Controls.Contains(losowe_treningi.PoszerzaniePolaWidzenia_3SlowaRozszerz_stara) Then
                losowe_treningi.PoszerzaniePolaWidzenia_3SlowaRozszerz_stara.Refresh_me()
            ElseIf losowe_treningi.Panel3_nieRes.Controls.Contains(losowe_treningi.PoszerzaniePolaWidzenia_tekstZlinia_stare) Then
                losowe_treningi.PoszerzaniePolaWidzenia_tekstZlinia_stare.Refresh_me()
            End If
        End If

    End Sub

End Class
