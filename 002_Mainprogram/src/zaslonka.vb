' Builds the covered-reading drills in Windows Forms. romby_Class paints a single bullet onto a
' panel. zaslonka lays a cover panel over a host panel and steps it upward one cell at a time: a
' Start button briefly flashes the next row, the following click uncovers it for good, and after
' the last row the exercise form that is open is told to refresh.
' poszerzaniePolaWidzenia_cwiczenie1_class2 fills a host panel with a grid of random letters,
' digits or words. Each row has two strings at the left edge, a bullet in a narrow middle column
' and two strings at the right edge. That content is what the cover in zaslonka hides and
' uncovers.
Imports System.Windows.Forms
Public Class romby_Class
    ''' <summary>
    ''' Holds the Graphics only while grafika runs; it is created from the panel and disposed at the
    ''' end of each call.
    ''' </summary>
    Dim formGraphics As System.Drawing.Graphics
    Public Sub grafika(ByRef _panel As Panel)
        formGraphics = _panel.CreateGraphics()
        Dim myRomb As String = "•"
        Dim romb_font As New Font("Microsoft Sans Serif", 10)
        Dim romb_brush As New SolidBrush(Drawing.Color.Black)
        ' Math.Floor(400 / 600) is 0, so x is half the panel width. On the next line Math.Floor(10
        ' / 7) is 1, so y is 6 pixels from the top.
        Dim czterdziesci_x As Single = _panel.Width / 2 - Math.Floor(400 / 600)
        Dim czterdziesci_y As Single = 5 + Math.Floor(10 / 7)
        Dim logicalFont As New StringFormat()
        logicalFont.Alignment = StringAlignment.Center
        logicalFont.LineAlignment = StringAlignment.Center
        ' Centred alignment on both axes, combined with vertical right-to-left flags, makes the
        ' point given to DrawString the centre of the text, not its top-left corner.
        logicalFont.FormatFlags = StringFormatFlags.DirectionVertical Or StringFormatFlags.DirectionRightToLeft
        ' The bullet is painted straight onto the panel surface, outside its Paint event, so a
        ' repaint of the panel clears it unless grafika runs again.
        formGraphics.DrawString(myRomb, romb_font, romb_brush, czterdziesci_x, czterdziesci_y, logicalFont)
        romb_font.Dispose()
        romb_brush.Dispose()
        logicalFont.Dispose()
        formGraphics.Dispose()
    End Sub
End Class
Public Class zaslonka
    ''' <summary>
    ''' Counts the rows the cover has flashed in the current pass; it goes back to 0 after the last
    ''' row.
    ''' </summary>
    Dim polozenieWiersza As Integer = 0
    ''' <summary>
    ''' The cover panel, docked to the bottom of the host panel. Lowering its height uncovers the
    ''' host panel from the top down.
    ''' </summary>
    Dim migotek As New Panel
    ''' <summary>
    ''' Number of whole cells that fit in the host panel, computed once per TworzMigotka call.
    ''' </summary>
    Dim iloscWierszy As Integer
    Dim M As New Button
    Dim wysokosckomurek As Integer = 0
    ''' <summary>
    ''' Becomes True after the first TworzMigotka call, so the Click handler is attached to the
    ''' reused button M only once.
    ''' </summary>
    Dim koncentrator As Boolean = False
    ''' <summary>
    ''' True means the next click flashes a row; False means the next click uncovers it permanently.
    ''' </summary>
    Dim tester As Boolean = True
    Dim cwiczenie_k As Integer
    Dim publicpanel As Panel
    Dim _TableLayoutPanel As New TableLayoutPanel
    ''' <summary>
    ''' Makes the host panel ready for a new pass. Call it after the content is in place, because
    ''' the cover is brought in front of everything already in _panel.
    ''' </summary>
    Public Sub TworzMigotka(ByRef _panel As System.Windows.Forms.Panel, ByVal wysKomurki As Integer, ByVal cwiczenie As Integer)
        migotek.Controls.Clear()
        M.Controls.Clear()
        publicpanel = _panel
        wysokosckomurek = wysKomurki
        ' Example: a 300-pixel panel with 40-pixel cells gives Floor(7.5) = 7 rows.
        iloscWierszy = Math.Floor(_panel.Height / wysKomurki)
        cwiczenie_k = cwiczenie
        _TableLayoutPanel.ColumnCount = 3
        _TableLayoutPanel.RowCount = 3
        _TableLayoutPanel.Dock = DockStyle.Top
        ' The button sits in the 80-pixel middle column, with the two 50% columns centring it.
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        ' The cover starts at the full panel height, so no row is visible before the first click.
        migotek.Height = _panel.Height
        migotek.Dock = DockStyle.Bottom

        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        _panel.Controls.Add(migotek)
        ' Puts the cover above the grid content already in _panel so it hides it.
        migotek.BringToFront()
        ' Without this guard, each call would attach one more Click handler to M, and one click
        ' would then run Button_Click several times.
        If koncentrator = False Then
            With M
                .Text = "Start"
                .Visible = True
                AddHandler .Click, AddressOf Button_Click
            End With
        End If
        ' The table is docked to the top of the cover, so the button rides on the cover's top edge
        ' and moves down as rows are uncovered.
        _TableLayoutPanel.Controls.Add(M, 1, 0)

        migotek.Controls.Add(_TableLayoutPanel)

        ' Resets the click state to the flash step and shows the button again, since the final
        ' click of a pass hides it.
        tester = True
        koncentrator = True
        M.Visible = True
        ' The first open form type in this order wins, and its second exercise control gets focus.
        ' For losowe_treningi, the control found in Panel3_nieRes is chosen.
        If System.Windows.Forms.Application.OpenForms().OfType(Of dzien1).Any Then
            Main_program.dzien1.dzien1_zadanie2.Focus()
        ElseIf Application.OpenForms().OfType(Of dzien2).Any Then
            Main_program.dzien2.dzien2_zadanie2.Focus()
        ElseIf Application.OpenForms().OfType(Of dzien3).Any Then
            Main_program.dzien3.dzien3_zadanie2.Focus()
        ElseIf Application.OpenForms().OfType(Of dzien4).Any Then
            Main_program.dzien4.dzien4_zadanie2.Focus()
        ElseIf Application.OpenForms().OfType(Of dzien5).Any Then
            Main_program.dzien5.dzien5_zadanie2.Focus()
        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
            If Main_program.losowe_treningi.Panel3_nieRes.Controls.Contains(Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyPoszerzone_stare) Then
                Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyPoszerzone_stare.Focus()
            ElseIf Main_program.losowe_treningi.Panel3_nieRes.Controls.Contains(Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara) Then
                Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara.Focus()
            ElseIf Main_program.losowe_treningi.Panel3_nieRes.Controls.Contains(Main_program.losowe_treningi.PoszerzaniePolaWidzenie_Rozszerzoneslowa) Then
                Main_program.losowe_treningi.PoszerzaniePolaWidzenie_Rozszerzoneslowa.Focus()
            End If
        End If
        ' Focus ends on the button whatever was focused above.
        M.Select()
    End Sub
    ''' <summary>
    ''' Each row takes two clicks: one flashes it, the next uncovers it. Example with 3 rows of 50
    ''' px on a 160 px panel: the cover goes 160 → 110 → 160 (flash), then 110, then 110 → 60 → 110,
    ''' then 60, then 60 → 10 → 60, then the sixth click sees polozenieWiersza = 3 and ends the
    ''' pass.
    ''' </summary>
    Public Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The flash length grows with cell height in steps of 30 px: 60 px gives 2 × 500 = 1000
        ' ms, 45 px gives 500 ms, and below 30 px there is no pause.
        Dim suwak As Double = (Math.Floor(wysokosckomurek / 30))
        If tester = True Then
            ' Both branches below run the same steps, so the row count does not change what a
            ' flash does.
            If polozenieWiersza = 0 Then
                M.Text = "Odsłoń"
                ' Lowering the cover by one cell uncovers the next row while the row above it
                ' stays open.
                migotek.Height = migotek.Height - wysokosckomurek
                M.Enabled = False
                ' Lets the smaller cover paint before Thread.Sleep blocks the UI thread; without
                ' it the flash would never be shown.
                Application.DoEvents()
                System.Threading.Thread.Sleep(500 * suwak)
                ' Input queued during the sleep is handled here while M is still disabled, so it
                ' does not trigger another click.
                Application.DoEvents()
                ' Puts the cover back, hiding the flashed row again until the next click.
                migotek.Height = migotek.Height + wysokosckomurek
                polozenieWiersza += 1
                M.Enabled = True
                M.Focus()
                tester = False
            Else
                M.Text = "Odsłoń"
                migotek.Height = migotek.Height - wysokosckomurek
                M.Enabled = False
                Application.DoEvents()
                System.Threading.Thread.Sleep(500 * suwak)
                Application.DoEvents()
                migotek.Height = migotek.Height + wysokosckomurek
                polozenieWiersza += 1
                M.Enabled = True
                M.Focus()
                tester = False
            End If
        Else
            If polozenieWiersza = 0 Then
                ' Uncovers one more row permanently and sets the next click to flash the row after
                ' it.
                migotek.Height = migotek.Height - wysokosckomurek
                tester = True
                M.Text = "Następny"
            Else
                ' Once every row has been flashed, polozenieWiersza equals iloscWierszy and the
                ' pass ends in the Else branch.
                If polozenieWiersza < iloscWierszy Then
                    migotek.Height = migotek.Height - wysokosckomurek
                    M.Text = "Następny"
                    tester = True
                Else
                    ' Ends the pass: hides the button, lowers the cover by four more cells, resets
                    ' the counters, waits one second with the screen painted, and then hands over
                    ' to checker.
                    M.Visible = False
                    migotek.Height = migotek.Height - (wysokosckomurek * 4)
                    polozenieWiersza = 0
                    tester = True
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(1000)
                    Application.DoEvents()
                    M.Text = "Start"
                    ' Refresh_me on the open exercise is called only after the state above is
                    ' reset, so a new pass can start from a clean state.
                    checker()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lays a new light-green panel with alpha 25 over the whole host panel. Each call adds one
    ''' more overlay.
    ''' </summary>
    Private Sub koloruj()
        Dim migoteczek2 As New Panel
        migoteczek2.Height = publicpanel.Height
        migoteczek2.Dock = DockStyle.Bottom
        migoteczek2.BackColor = Color.FromArgb(25, Color.LightGreen)
        publicpanel.Controls.Add(migoteczek2)
        migoteczek2.BringToFront()
    End Sub
    ''' <summary>
    ''' Only the first open form type in this order is refreshed, and nothing happens when none is
    ''' open. The three poszerzaniePolaWidzenia forms are checked before the dzien forms.
    ''' </summary>
    Private Sub checker()
        If Application.OpenForms().OfType(Of poszerzaniePolaWidzenia_cwiczenie1).Any() Then
            Main_program.poszerzaniePolaWidzenia_cwiczenie1.StaraWersja.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of poszerzaniePolaWidzenia_cwiczenie2).Any() Then
            Main_program.poszerzaniePolaWidzenia_cwiczenie2.StaraWersja.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of poszerzaniePolaWidzenia_cwiczenie4).Any() Then
            Main_program.poszerzaniePolaWidzenia_cwiczenie4.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of dzien1).Any() Then
            Main_program.dzien1.dzien1_zadanie2.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of dzien2).Any() Then
            Main_program.dzien2.dzien2_zadanie2.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of dzien3).Any() Then
            Main_program.dzien3.dzien3_zadanie2.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of dzien4).Any() Then
            Main_program.dzien4.dzien4_zadanie2.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of dzien5).Any() Then
            Main_program.dzien5.dzien5_zadanie2.Refresh_me()
        ElseIf Application.OpenForms().OfType(Of dzien6).Any() Then
            ' For dzien6 to dzien10, the exercise refreshed is the one currently held in Panel3;
            ' zadanie2 is checked first.
            If Main_program.dzien6.Panel3.Controls.Contains(Main_program.dzien6.dzien6_zadanie2) = True Then
                Main_program.dzien6.dzien6_zadanie2.Refresh_me()
            ElseIf Main_program.dzien6.Panel3.Controls.Contains(Main_program.dzien6.dzien6_zadanie3) = True Then
                Main_program.dzien6.dzien6_zadanie3.Refresh_me()
            End If
        ElseIf Application.OpenForms().OfType(Of dzien7).Any() Then
            If Main_program.dzien7.Panel3.Controls.Contains(Main_program.dzien7.dzien7_zadanie2) = True Then
                Main_program.dzien7.dzien7_zadanie2.Refresh_me()
            ElseIf Main_program.dzien7.Panel3.Controls.Contains(Main_program.dzien7.dzien7_zadanie3) = True Then
                Main_program.dzien7.dzien7_zadanie3.Refresh_me()
            End If
        ElseIf Application.OpenForms().OfType(Of dzien8).Any() Then
            If Main_program.dzien8.Panel3.Controls.Contains(Main_program.dzien8.dzien8_zadanie2) = True Then
                Main_program.dzien8.dzien8_zadanie2.Refresh_me()
            ElseIf Main_program.dzien8.Panel3.Controls.Contains(Main_program.dzien8.dzien8_zadanie3) = True Then
                Main_program.dzien8.dzien8_zadanie3.Refresh_me()
            End If
        ElseIf Application.OpenForms().OfType(Of dzien9).Any() Then
            If Main_program.dzien9.Panel3.Controls.Contains(Main_program.dzien9.dzien9_zadanie2) = True Then
                Main_program.dzien9.dzien9_zadanie2.Refresh_me()
            ElseIf Main_program.dzien9.Panel3.Controls.Contains(Main_program.dzien9.dzien9_zadanie3) = True Then
                Main_program.dzien9.dzien9_zadanie3.Refresh_me()
            End If
        ElseIf Application.OpenForms().OfType(Of dzien10).Any() Then
            If Main_program.dzien10.Panel3.Controls.Contains(Main_program.dzien10.dzien10_zadanie2) = True Then
                Main_program.dzien10.dzien10_zadanie2.Refresh_me()
            ElseIf Main_program.dzien10.Panel3.Controls.Contains(Main_program.dzien10.dzien10_zadanie3) = True Then
                Main_program.dzien10.dzien10_zadanie3.Refresh_me()
            End If
        ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any() Then
            If Main_program.losowe_treningi.Panel3_nieRes.Controls.Contains(Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyPoszerzone_stare) Then
                Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyPoszerzone_stare.Refresh_me()
            ElseIf Main_program.losowe_treningi.Panel3_nieRes.Controls.Contains(Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara) Then
                Main_program.losowe_treningi.PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara.Refresh_me()
            ElseIf Main_program.losowe_treningi.Panel3_nieRes.Controls.Contains(Main_program.losowe_treningi.PoszerzaniePolaWidzenie_Rozszerzoneslowa) Then
                Main_program.losowe_treningi.PoszerzaniePolaWidzenie_Rozszerzoneslowa.Refresh_me()
            End If
        End If
    End Sub
End Class
''' <summary>
''' Generates the content grid that zaslonka covers. The eight lists hold one pass of strings: L and
''' L1 for the left cells, R and R1 for the right cells, with separate word lists for word mode.
''' </summary>
Public Class poszerzaniePolaWidzenia_cwiczenie1_class2
    Dim zasoby As New Zasoby
    Private listaL As New List(Of String)
    Private listaR As New List(Of String)
    Private listaL1 As New List(Of String)
    Private listaR1 As New List(Of String)
    Private slowoL As New List(Of String)
    Private slowoR As New List(Of String)
    Private slowoL1 As New List(Of String)
    Private slowoR1 As New List(Of String)
    Private randomNum As New Random()
    ''' <summary>
    ''' rodzaj 0 fills the lists with letters, 1 with digits and any other value with words. poziom
    ''' sets both the string length and the panel width.
    ''' </summary>
    Public Sub generujIloscWierszy(ByRef _panel As System.Windows.Forms.Panel, ByVal wysKomurki As Integer, ByVal rodzaj As Integer, ByVal poziom As Integer)
        ' Clears the panel and all eight lists, so each call replaces the previous grid.
        _panel.Controls.Clear()
        Dim wysokoscPanela As Integer = _panel.Height
        Dim iloscWierszy As Integer
        Dim _TableLayoutPanel As New TableLayoutPanel
        listaR.Clear()
        listaL.Clear()
        slowoL.Clear()
        slowoR.Clear()
        listaR1.Clear()
        listaL1.Clear()
        slowoL1.Clear()
        slowoR1.Clear()

        Dim _parent_Width As Integer = _panel.Parent.Width
        ' Each 10 levels add one character per string, and poziom keeps only its last digit.
        ' Example: level 37 gives ile_cyfr 4 and poziom 7.
        Dim ile_cyfr As Integer = Math.Floor(poziom / 10) + 1
        Dim ile_do_plusa As Integer = poziom
        poziom -= (ile_cyfr - 1) * 10
        ' The limit test uses the same formula as the width it would assign.
        ' Examples: level 37 gives 200 + 32 * 8 + 37 = 493; level 57 gives 200 + 50 * 8 + 57 =
        ' 657.
        If ile_cyfr > 5 Then
            ' When the computed width exceeds the parent, the panel takes the parent width minus
            ' 100. Example: level 57 (657 px) in a 600-pixel parent gives 500.
            If 200 + (((ile_cyfr - 1) * 10) * (poziom + 1)) + ile_do_plusa > _parent_Width Then
                _panel.Width = _parent_Width - 100
            Else
                _panel.Width = 200 + (((ile_cyfr - 1) * 10) * (poziom + 1)) + ile_do_plusa
            End If
        Else
            If 200 + ((25 + poziom) * (poziom + 1)) + ile_do_plusa > _parent_Width Then
                _panel.Width = _parent_Width - 100
            Else
                _panel.Width = 200 + ((25 + poziom) * (poziom + 1)) + ile_do_plusa
            End If
        End If

        ' Example: a 300-pixel panel with 40-pixel cells gives 7 content rows.
        iloscWierszy = Math.Floor(wysokoscPanela / wysKomurki)
        _TableLayoutPanel.ColumnCount = 3
        _TableLayoutPanel.RowCount = iloscWierszy + 1
        _TableLayoutPanel.BackColor = Color.White
        _TableLayoutPanel.Dock = DockStyle.Fill
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20))
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        ' The loop runs 0 To iloscWierszy, so it adds iloscWierszy + 1 fixed rows. The closing 50%
        ' row takes up the remaining space.
        For l As Integer = 0 To iloscWierszy Step 1
            _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
        Next
        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

        If rodzaj = 0 Then
            For i As Integer = 0 To iloscWierszy - 1 Step 1
                Dim name As String = ""
                Dim name1 As String = ""
                Dim llll As Integer
                Dim llll1 As Integer
                For z As Integer = 0 To ile_cyfr - 1 Step 1
                    ' Random.Next(1, count) never returns 0 or count, so it picks values from 1 to
                    ' count − 1. Each value's ToString text is appended until the string has
                    ' ile_cyfr parts.
                    llll = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                    name = name + CType(llll, Zasoby.LetterType).ToString
                Next
                For z As Integer = 0 To ile_cyfr - 1 Step 1
                    llll1 = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                    name1 = name1 + CType(llll1, Zasoby.LetterType).ToString
                Next
                listaL.Add(name)
                listaL1.Add(name1)
                name = ""
                name1 = ""
                For z As Integer = 0 To ile_cyfr - 1 Step 1
                    llll = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                    name = name + CType(llll, Zasoby.LetterType).ToString
                Next
                For z As Integer = 0 To ile_cyfr - 1 Step 1
                    llll1 = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                    name1 = name1 + CType(llll1, Zasoby.LetterType).ToString
                Next
                listaR.Add(name)
                listaR1.Add(name1)
            Next
        ElseIf rodzaj = 1 Then
            For z As Integer = 0 To iloscWierszy - 1 Step 1
                Dim name As String = ""
                For i As Integer = 0 To ile_cyfr - 1 Step 1
                    ' Random.Next(0, 10) returns 0 to 9, so every digit can appear.
                    name = name + System.Convert.ToString(randomNum.Next(0, 10))
                Next
                listaL.Add(name)
                name = ""
                For i As Integer = 0 To ile_cyfr - 1 Step 1
                    name = name + System.Convert.ToString(randomNum.Next(0, 10))
                Next
                listaL1.Add(name)
                name = ""
                For i As Integer = 0 To ile_cyfr - 1 Step 1
                    name = name + System.Convert.ToString(randomNum.Next(0, 10))
                Next
                listaR.Add(name)
                name = ""
                For i As Integer = 0 To ile_cyfr - 1 Step 1
                    name = name + System.Convert.ToString(randomNum.Next(0, 10))
                Next
                listaR1.Add(name)
            Next
        Else
            ' Words two letters longer than the strings of the same level, as in the
            ' extended-words exercise, since the shortest word list holds 3-letter words.
            Dim slowa As List(Of String) = CallByName(zasoby, "lista_" & (ile_cyfr + 2) & "literowa", CallType.Get)
            ' slowa is read after the Generuj call, so the code depends on that call refilling the
            ' same list the property returned.
            slowa.Clear()
            CallByName(zasoby, "GenerujLista" & (ile_cyfr + 2) & "Literowa", CallType.Method)
            For i As Integer = 0 To iloscWierszy - 1 Step 1
                ' Words are drawn with replacement, so a word can repeat within a row or across
                ' rows. An empty list makes slowa(0) throw here.
                slowoL.Add(slowa(randomNum.Next(0, slowa.Count)))
                slowoL1.Add(slowa(randomNum.Next(0, slowa.Count)))
                slowoR.Add(slowa(randomNum.Next(0, slowa.Count)))
                slowoR1.Add(slowa(randomNum.Next(0, slowa.Count)))
            Next
        End If
        ' Each row is built as a two-line left table in column 0, a bullet in the 20-pixel column
        ' 1 and a two-line right table in column 2.
        For i As Integer = 0 To iloscWierszy - 1 Step 1
            Dim _goodtable As New TableLayoutPanel
            Dim _goodtable_right As New TableLayoutPanel
            Dim _label_bigleftR1 As New Label
            Dim _label_bigrightR1 As New Label
            Dim _label_bigleftR2 As New Label
            Dim _label_bigrightR2 As New Label
            Dim _label_center As New Label
            _goodtable.ColumnCount = 1
            _goodtable.RowCount = 2
            _goodtable.Dock = DockStyle.Top
            _goodtable.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            _goodtable.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            _goodtable.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            With _label_bigleftR1
                .Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    ' Letters and digits both read the lista lists; only word mode reads the slowo
                    ' lists.
                    .Text = listaL(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaL(i)
                Else
                    .Text = slowoL(i)
                End If
                .Visible = True
                .TextAlign = ContentAlignment.TopLeft
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            With _label_bigleftR2
                .Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaL1(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaL1(i)
                Else
                    .Text = slowoL1(i)
                End If
                .Visible = True
                .TextAlign = ContentAlignment.BottomLeft
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            ' The L1 string goes in the upper line with bottom alignment and the L string in the
            ' lower line with top alignment. Both therefore sit against the line between them,
            ' which keeps the pair close together.
            _goodtable.Controls.Add(_label_bigleftR2, 0, 0)
            _goodtable.Controls.Add(_label_bigleftR1, 0, 1)

            _TableLayoutPanel.Controls.Add(_goodtable, 0, i)

            With _label_center
                .Visible = True
                .Text = "•"
                .TextAlign = ContentAlignment.MiddleCenter
                .Font = New Font("Arial", 12, FontStyle.Bold)
                .Margin = New Windows.Forms.Padding(0, 0, 0, 0)
                .Dock = DockStyle.Fill
            End With
            _TableLayoutPanel.Controls.Add(_label_center, 1, i)

            _goodtable_right.ColumnCount = 1
            _goodtable_right.RowCount = 2
            _goodtable_right.Dock = DockStyle.Top
            _goodtable_right.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            _goodtable_right.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            _goodtable_right.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            With _label_bigrightR1
                .Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaR(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaR(i)
                Else
                    .Text = slowoR(i)
                End If
                .Visible = True
                .TextAlign = ContentAlignment.TopRight
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            With _label_bigrightR2
                .Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaR1(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaR1(i)
                Else
                    .Text = slowoR1(i)
                End If
                .Visible = True
                .TextAlign = ContentAlignment.BottomRight
                .Font = New Font("Arial", 14.25, FontStyle.Bold)
            End With
            ' Mirrors the left cell with right alignment, so the right strings sit at the panel's
            ' right edge.
            _goodtable_right.Controls.Add(_label_bigrightR2, 0, 0)
            _goodtable_right.Controls.Add(_label_bigrightR1, 0, 1)

            _TableLayoutPanel.Controls.Add(_goodtable_right, 2, i)
        Next
        ' The grid is added only after every row is built, so the panel shows the finished grid.
        _panel.Controls.Add(_TableLayoutPanel)
    End Sub
End Class
