''' <summary>
''' Runs a three-stage memory drill over a panel of rows. Each stage lays a cover panel, docked to
''' the bottom of the caller's panel, that holds a button, an uppercase text box and a score label.
''' Clicks on a stage's button alternate between two actions. One shrinks the cover by one row
''' height for 500 ms, so the next row shows and hides again. The other checks the typed text
''' against that row's entry in the stage's list, colours the box and leaves the row uncovered. The
''' stages share the row cursor, the reveal/check flag, the cell height, the row count and the
''' score, so each finished stage enables the next, and the last one hands the whole-number score to
''' the first open host form.
''' </summary>
Public Class Zaslonka_pamieciowa

    ''' <summary>
    ''' Row cursor shared by all three stages. Stage 1 starts at 0 and compares against
    ''' lista(polozenieWiersza - 1). Stages 2 and 3 are entered at -1 and compare against their list
    ''' at polozenieWiersza itself, so in each stage the first checked row is index 0.
    ''' </summary>
    Private polozenieWiersza As Integer = 0 'dla +1 jest to numer wiersza jak zwrócony 
    ''' <summary>
    ''' Number of rows a stage plays. Each TworzMigotka call recomputes it from its own panel
    ''' height, so the panel of the last call made decides it for all three stages.
    ''' </summary>
    Private iloscWierszy As Integer
    ''' <summary>
    ''' Stage 1 controls: a button that alternates between reveal and check, an answer box and a
    ''' score label. M1/T1/L1 and M2/T2/L2 play the same roles for stages 2 and 3.
    ''' </summary>
    Private M As New Button
    Private T As New TextBox
    Private L As New Label
    Private M1 As New Button
    Private T1 As New TextBox
    Private L1 As New Label
    Private M2 As New Button
    Private T2 As New TextBox
    Private L2 As New Label
    ''' <summary>
    ''' Row height in pixels; each cover is shrunk by exactly this much to uncover one row.
    ''' </summary>
    Private wysokosckomurek As Integer = 0
    ''' <summary>
    ''' Once set, later calls skip AddHandler, so each button and box keeps a single handler and a
    ''' click runs its procedure only once.
    ''' </summary>
    Private koncentrator As Boolean = False ' zabezpiecza przed wielokrotnym tworzeniem kontrolek
    Private koncentrator2 As Boolean = False
    Private koncentrator3 As Boolean = False
    ''' <summary>
    ''' True means the next click reveals a row; False means it checks the typed answer. Each reveal
    ''' sets it to False and each check sets it back to True, and it carries over when one stage
    ''' hands over to the next.
    ''' </summary>
    Private tester As Boolean = True 'bo klik powoduje, że procedura z obu forów sie wykonuje 

    ''' <summary>
    ''' Entries each stage expects, one per row in row order, copied in by the matching TworzMigotka
    ''' call.
    ''' </summary>
    Private lista As New List(Of String)
    Private lista1 As New List(Of String)
    Private lista2 As New List(Of String)

    ''' <summary>
    ''' One cover per stage. Each is docked to the bottom of the caller's panel, so lowering its
    ''' height uncovers the rows from the top down.
    ''' </summary>
    Private migotek As New Panel
    Private migotek2 As New Panel
    Private migotek3 As New Panel
    Private _TableLayoutPanel As New TableLayoutPanel
    Private _TableLayoutPanel1 As New TableLayoutPanel
    Private _TableLayoutPanel2 As New TableLayoutPanel
    ''' <summary>
    ''' Stage 1 answer length. Stages 2 and 3 also take their scoring and their auto-focus length
    ''' from this value.
    ''' </summary>
    Private dlugoscPierwszejKolumny As Integer
    Private dlugoscdrugiejkolumny As Integer
    Private dlugosctrzeciejkolumny As Integer
    ''' <summary>
    ''' Running score as a fraction. Only TworzMigotka resets it, it carries across all three
    ''' stages, and it is always shown rounded down.
    ''' </summary>
    Private punkty As Double
    Private publicLabel As Label
    ''' <summary>
    ''' When True, answers are checked through the listaGlosek conversions instead of exact string
    ''' equality.
    ''' </summary>
    Public superpamiec As Boolean = False
    ''' <summary>
    ''' Character list for the conversions. Positions 0–9 and 10–19 both stand for digits 0–9, so
    ''' LiteryNaCyfry needs at least 20 entries to handle the digit 9.
    ''' </summary>
    Private listaGlosek As New List(Of String)
    Public cwiczenie_k As Integer = 0


    ''' <summary>
    ''' Builds or resets stage 1 on _panel and restarts the drill: the score goes to 0, the cursor
    ''' to 0 and the flag to True. listagl is kept by reference for the conversions, while _lista is
    ''' copied item by item into lista.
    ''' </summary>
    Public Sub TworzMigotka(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal _lista As List(Of String), ByVal dlugosc As Integer, ByRef lab As Label, ByRef listagl As List(Of String))
        ' Removes the previous table from the cover so a rebuild starts empty; the same table
        ' object is added back below.
        migotek.Controls.Clear()
        listaGlosek = New List(Of String)
        lista.Clear()
        M.Controls.Clear()
        dlugoscPierwszejKolumny = dlugosc
        wysokosckomurek = wysKomurki
        publicLabel = lab
        ' Example: a 300-pixel panel with 50-pixel cells gives Floor(6) - 1 = 5 rows, so stage 1
        ' checks lista(0) to lista(4) and ends on the click after the fifth check.
        iloscWierszy = Math.Floor(_panel.Height / wysKomurki) - 1 'bo 2 wiersze zawsze są na start i na koniec
        punkty = 0
        listaGlosek = listagl

        For a = 0 To _lista.Count - 1
            lista.Add(_lista.Item(a))
        Next

        ' The button sits in a fixed 80-pixel column with the box or the score beside it, over two
        ' fixed 30-pixel rows.
        _TableLayoutPanel.ColumnCount = 2
        _TableLayoutPanel.RowCount = 3
        _TableLayoutPanel.Dock = DockStyle.Top
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        _TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        ' At full panel height the cover hides every row.
        migotek.Height = _panel.Height
        migotek.Dock = DockStyle.Bottom


        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        _TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))

        _panel.Controls.Add(migotek)
        ' Puts the cover above the controls already on the panel so it actually hides the rows.
        migotek.BringToFront()

        Dim punkt As New Label
        ' The first call sets text, visibility and handlers. Later calls only reset text, colours
        ' and enabled state on the same controls.
        If Not koncentrator Then
            With M
                .Text = "Start"
                .Visible = True
                AddHandler .Click, AddressOf Button_Click
            End With
            With T
                .Text = ""
                .Visible = True
                .CharacterCasing = CharacterCasing.Upper
                AddHandler .TextChanged, AddressOf T_TextChanged
            End With
            With punkt
                .Text = "Punkty:"
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopCenter

            End With

            With L
                .Text = "0"
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopLeft
            End With
        Else
            M.Text = "Start"
            M.Enabled = True
            M.Focus()
            M.BackColor = Color.FromArgb(240, 240, 240)
            T.Text = ""
            T.Enabled = True
            T.BackColor = Color.White
            ' punkty was just set to 0, so this shows 0.
            L.Text = Math.Floor(punkty)

        End If

        ' Row 0 of the table holds the button and answer box; row 1 holds the caption and the
        ' score.
        _TableLayoutPanel.Controls.Add(M, 0, 0)
        _TableLayoutPanel.Controls.Add(T, 1, 0)
        _TableLayoutPanel.Controls.Add(punkt, 0, 1)
        _TableLayoutPanel.Controls.Add(L, 1, 1)

        migotek.Controls.Add(_TableLayoutPanel)

        ' The next click on M will be the reveal of the first row.
        tester = True
        koncentrator = True
        polozenieWiersza = 0


        ' Focuses a control on the first open host form found, in this order, so the drill gets
        ' keyboard input; selection then moves to the Start button.
        If Application.OpenForms.OfType(Of dzien3).Any Then
            dzien3.dzien3_zadanie1.Focus()
        ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
            dzien9.dzien9_zadanie1.Focus()
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TechnikiPamieciowe_zapamietywanieCiagow.Focus()
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            dzien16.dzien16_zadanie1.Focus()
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie1.Focus()
        ElseIf Application.OpenForms.OfType(Of dzien30).Any Then
            dzien30.dzien30_zadanie1.Focus()
        End If

        M.Select()

    End Sub


    ''' <summary>
    ''' Once the answer reaches the stage 1 length, focus leaves the box for the button, so the next
    ''' action goes to the button instead of adding characters.
    ''' </summary>
    Private Sub T_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If T.Text.Length = dlugoscPierwszejKolumny Then
            M.Focus()
            M.Select()
        End If
    End Sub

    ''' <summary>
    ''' Stage 1 click handler. With tester True it reveals the next row for 500 ms, or ends the
    ''' stage once the cursor reaches iloscWierszy; with tester False it checks T against the row
    ''' just shown. Trace with 5 rows: reveal 0→1, check lista(0), reveal 1→2, check lista(1), up to
    ''' reveal 4→5 and check lista(4). The next click sees 5 = iloscWierszy and hands over to stage
    ''' 2.
    ''' </summary>
    Public Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If tester Then 'bo klik powoduje, że procedura z obu forów sie wykonuje 

            If polozenieWiersza = 0 Then
                M.Text = "Odsłoń"
                M.Enabled = False
                T.Focus()
                T.Text = ""
                T.BackColor = Color.White
                ' Uncovers one more row at the top; the restore after the pause covers it again.
                migotek.Height -= wysokosckomurek
                ' DoEvents before the sleep lets the smaller cover repaint, so the row is visible
                ' during the blocking 500 ms pause. The call after it handles messages queued
                ' meanwhile while M is still disabled.
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek.Height += wysokosckomurek
                polozenieWiersza += 1
                M.Enabled = True
                ' The next click on M checks the answer instead of revealing.
                tester = False

            ElseIf polozenieWiersza = iloscWierszy Then

                ' Stage 1 is done: stage 2 is unlocked and shown the rounded score, and stage 1 is
                ' locked. The cursor becomes -1 so that stage 2's first click takes its general
                ' reveal branch and lands on row 0.
                M1.Enabled = True
                T1.Enabled = True

                L1.Text = Math.Floor(punkty)


                tester = True
                M1.Focus()
                M.Enabled = False
                T.Enabled = False
                L.Text = ""

                polozenieWiersza = -1

            Else 'jak nacisniety dowolny inny guzik

                ' General reveal. The cursor is advanced before the pause, so the following check
                ' compares against lista(polozenieWiersza - 1), the row now shown.
                M.Text = "Odsłoń"
                migotek.Height -= wysokosckomurek
                M.Enabled = False
                polozenieWiersza += 1
                T.Text = ""
                T.BackColor = Color.White
                T.Focus()
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek.Height += wysokosckomurek
                M.Enabled = True
                tester = False

            End If


        Else

            If polozenieWiersza = 0 Then

                If Not superpamiec Then
                    If lista.Item(0) = T.Text Then
                        ' Each correct stage 1 answer is worth (length - 2) / 3 points. With
                        ' length 5 that is 1 point; with length 6 it is 4/3, shown as 1 until the
                        ' fractions add up to a whole number.
                        punkty = punkty + (1 * (dlugoscPierwszejKolumny - 2)) / 3
                        L.Text = Math.Floor(punkty)
                        T.BackColor = Color.LightGreen
                    Else
                        T.BackColor = Color.Tomato
                    End If

                    ' The checked row stays uncovered: the cover shrinks by one row for good, so
                    ' the next reveal uncovers the row below it.
                    migotek.Height -= wysokosckomurek
                    tester = True
                    M.Text = "Następny"
                    M.Focus()
                Else
                    If IsNumeric(lista.Item(0)) Then 'gdy chodzi o cyfrę to trzeba ja przerobić na literę 
                        ' For each digit of the entry, LiteryNaCyfry accepts either of the two
                        ' listaGlosek characters mapped to that digit.
                        If Me.LiteryNaCyfry(lista.Item(0), T.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 2)) / 3
                            L.Text = Math.Floor(punkty)
                            T.BackColor = Color.LightGreen
                        Else
                            T.BackColor = Color.Tomato
                        End If
                        migotek.Height -= wysokosckomurek
                        tester = True
                        M.Text = "Następny"
                        M.Focus()
                    Else 'gdy chodzi o literę to trzeba ją przerobić na cyfrę 
                        ' zamianaCyfrNaLitery expects, for each character of the entry, the digit
                        ' given by its listaGlosek position modulo 10.
                        If Me.zamianaCyfrNaLitery(lista.Item(0), T.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 2)) / 3
                            L.Text = Math.Floor(punkty)
                            T.BackColor = Color.LightGreen
                        Else
                            T.BackColor = Color.Tomato
                        End If
                        migotek.Height -= wysokosckomurek
                        tester = True
                        M.Text = "Następny"
                        M.Focus()
                    End If
                End If

            Else

                If Not superpamiec Then
                    ' The reveal already advanced the cursor, so the row just shown is at
                    ' polozenieWiersza - 1.
                    If lista.Item(polozenieWiersza - 1) = T.Text Then
                        punkty = punkty + (1 * (dlugoscPierwszejKolumny - 2)) / 3
                        L.Text = Math.Floor(punkty)
                        T.BackColor = Color.LightGreen
                    Else
                        T.BackColor = Color.Tomato
                    End If

                    migotek.Height -= wysokosckomurek
                    M.Text = "Następny"
                    tester = True
                    M.Focus()
                Else
                    If IsNumeric(lista.Item(polozenieWiersza - 1)) Then
                        If Me.LiteryNaCyfry(lista.Item(polozenieWiersza - 1), T.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 2)) / 3
                            L.Text = Math.Floor(punkty)
                            T.BackColor = Color.LightGreen
                        Else
                            T.BackColor = Color.Tomato
                        End If
                        migotek.Height -= wysokosckomurek
                        M.Text = "Następny"
                        tester = True
                        M.Focus()
                    Else

                        If Me.zamianaCyfrNaLitery(lista.Item(polozenieWiersza - 1), T.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 2)) / 3
                            L.Text = Math.Floor(punkty)
                            T.BackColor = Color.LightGreen
                        Else
                            T.BackColor = Color.Tomato
                        End If
                        migotek.Height -= wysokosckomurek
                        M.Text = "Następny"
                        tester = True
                        M.Focus()
                    End If
                End If

            End If

        End If


    End Sub


    ''' <summary>
    ''' Builds or resets stage 2 with its button and box disabled until stage 1 finishes. It
    ''' overwrites the shared row count and cell height from its own panel and resets the cursor and
    ''' flag, but keeps punkty, so a reset shows the score so far.
    ''' </summary>
    Public Sub TworzMigotka2(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal _lista As List(Of String), ByVal dlugosc As Integer)
        migotek2.Controls.Clear()
        lista1.Clear()
        M1.Controls.Clear()
        dlugoscdrugiejkolumny = dlugosc
        wysokosckomurek = wysKomurki
        iloscWierszy = Math.Floor(_panel.Height / wysKomurki) - 1 'bo 2 wiersze zawsze są na start i na koniec

        For a = 0 To _lista.Count - 1
            lista1.Add(_lista.Item(a))
        Next

        _TableLayoutPanel1.ColumnCount = 2
        _TableLayoutPanel1.RowCount = 3
        _TableLayoutPanel1.Dock = DockStyle.Top
        _TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        _TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        migotek2.Height = _panel.Height
        migotek2.Dock = DockStyle.Bottom


        _TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        _TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))

        _panel.Controls.Add(migotek2)
        migotek2.BringToFront()

        Dim punkt As New Label
        If Not koncentrator2 Then
            With M1
                ' Stays disabled until stage 1's end branch enables M1 and T1.
                .Enabled = False
                .Text = "Start"
                .Visible = True
                AddHandler .Click, AddressOf Button_Click2
            End With
            With T1
                .Enabled = False
                .Text = ""
                .Visible = True
                .CharacterCasing = CharacterCasing.Upper
                AddHandler .TextChanged, AddressOf T_TextChanged2
            End With
            With punkt
                .Text = "Punkty:"
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopCenter

            End With

            With L1
                .Text = ""
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopLeft
            End With
        Else
            M1.Text = "Start"
            M1.Enabled = True
            M1.Focus()
            M1.BackColor = Color.FromArgb(240, 240, 240)
            T1.Text = ""
            T1.Enabled = False
            M1.Enabled = False
            L1.Text = ""
            T1.BackColor = Color.White
            L1.Text = Math.Floor(punkty)

        End If

        _TableLayoutPanel1.Controls.Add(M1, 0, 0)
        _TableLayoutPanel1.Controls.Add(T1, 1, 0)
        _TableLayoutPanel1.Controls.Add(punkt, 0, 1)
        _TableLayoutPanel1.Controls.Add(L1, 1, 1)
        M1.Focus()
        migotek2.Controls.Add(_TableLayoutPanel1)

        tester = True
        koncentrator2 = True
        ' Both values are shared, so calling this while stage 1 is in play also resets stage 1's
        ' cursor and flag.
        polozenieWiersza = 0



    End Sub


    ''' <summary>
    ''' Stage 2 answers are one character longer than stage 1's, so focus moves to M1 at that length
    ''' plus one.
    ''' </summary>
    Private Sub T_TextChanged2(ByVal sender As Object, ByVal e As System.EventArgs)
        If T1.Text.Length = dlugoscPierwszejKolumny + 1 Then
            M1.Focus()
            M1.Select()

        End If
    End Sub

    ''' <summary>
    ''' Stage 2 handler, entered at cursor -1 after stage 1's end. Its first click takes the general
    ''' reveal branch and moves the cursor to 0; checks then use lista1(polozenieWiersza) with no
    ''' offset. It ends when polozenieWiersza + 1 = iloscWierszy: with 5 rows the checks cover
    ''' lista1(0) to lista1(4), and the click after that hands over to stage 3.
    ''' </summary>
    Public Sub Button_Click2(ByVal sender As Object, ByVal e As System.EventArgs)


        If tester Then 'bo klik powoduje, że procedura z obu forów sie wykonuje 

            ' Reveal from cursor 0, as left by TworzMigotka2, which moves the cursor to 1.
            If polozenieWiersza = 0 Then
                M1.Text = "Odsłoń"
                M1.Enabled = False
                T1.Focus()
                T1.Text = ""
                T1.BackColor = Color.White
                migotek2.Height -= wysokosckomurek
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek2.Height += wysokosckomurek
                polozenieWiersza += 1
                M1.Enabled = True
                tester = False

            ElseIf polozenieWiersza + 1 = iloscWierszy Then

                ' Stage 2 is done: stage 3 is unlocked and shown the rounded score, and stage 2 is
                ' locked. The cursor is set to -1 so stage 3 starts the same way stage 2 did.
                M2.Enabled = True
                T2.Enabled = True
                L2.Text = Math.Floor(punkty)
                tester = True
                M2.Focus()
                M1.Enabled = False
                T1.Enabled = False
                L1.Text = ""

                polozenieWiersza = -1

            Else 'jak nacisniety dowolny inny guzik

                M1.Text = "Odsłoń"
                migotek2.Height -= wysokosckomurek
                M1.Enabled = False
                polozenieWiersza += 1
                T1.Text = ""
                T1.BackColor = Color.White
                T1.Focus()
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek2.Height += wysokosckomurek
                M1.Enabled = True
                tester = False

            End If


        Else

            If polozenieWiersza = 0 Then

                If Not superpamiec Then
                    If lista1.Item(0) = T1.Text Then
                        ' Stage 2 scores (length - 1) / 3 per correct answer, using stage 1's
                        ' length; with length 5 that is 4/3.
                        punkty = punkty + (1 * (dlugoscPierwszejKolumny - 1)) / 3
                        L1.Text = Math.Floor(punkty)
                        T1.BackColor = Color.LightGreen
                    Else
                        T1.BackColor = Color.Tomato
                    End If

                    migotek2.Height -= wysokosckomurek
                    tester = True
                    M1.Text = "Następny"
                Else
                    If IsNumeric(lista1.Item(0)) Then
                        If Me.LiteryNaCyfry(lista1.Item(0), T1.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 1)) / 3
                            L1.Text = Math.Floor(punkty)
                            T1.BackColor = Color.LightGreen
                        Else
                            T1.BackColor = Color.Tomato
                        End If

                        migotek2.Height -= wysokosckomurek
                        tester = True
                        M1.Text = "Następny"
                    Else
                        If Me.zamianaCyfrNaLitery(lista1.Item(0), T1.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 1)) / 3
                            L1.Text = Math.Floor(punkty)
                            T1.BackColor = Color.LightGreen
                        Else
                            T1.BackColor = Color.Tomato
                        End If

                        migotek2.Height -= wysokosckomurek
                        tester = True
                        M1.Text = "Następny"
                    End If
                End If

            Else

                If Not superpamiec Then
                    ' No -1 offset here, because stage 2's reveal moved the cursor from -1 onto
                    ' the row index itself.
                    If lista1.Item(polozenieWiersza) = T1.Text Then
                        punkty = punkty + (1 * (dlugoscPierwszejKolumny - 1)) / 3
                        L1.Text = Math.Floor(punkty)

                        T1.BackColor = Color.LightGreen
                    Else
                        T1.BackColor = Color.Tomato
                    End If

                    migotek2.Height -= wysokosckomurek
                    M1.Text = "Następny"
                    tester = True
                Else
                    ' Same conversion choice as stage 1: numeric entries go to LiteryNaCyfry,
                    ' others to zamianaCyfrNaLitery.
                    If IsNumeric(lista1.Item(polozenieWiersza)) Then
                        If Me.LiteryNaCyfry(lista1.Item(polozenieWiersza), T1.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 1)) / 3
                            L1.Text = Math.Floor(punkty)

                            T1.BackColor = Color.LightGreen
                        Else
                            T1.BackColor = Color.Tomato
                        End If

                        migotek2.Height -= wysokosckomurek
                        M1.Text = "Następny"
                        tester = True
                    Else
                        If Me.zamianaCyfrNaLitery(lista1.Item(polozenieWiersza), T1.Text) Then
                            punkty = punkty + (1 * (dlugoscPierwszejKolumny - 1)) / 3
                            L1.Text = Math.Floor(punkty)

                            T1.BackColor = Color.LightGreen
                        Else
                            T1.BackColor = Color.Tomato
                        End If

                        migotek2.Height -= wysokosckomurek
                        M1.Text = "Następny"
                        tester = True
                    End If

                End If

            End If


        End If

    End Sub


    ''' <summary>
    ''' Builds or resets stage 3, disabled until stage 2 finishes. Like TworzMigotka2, it overwrites
    ''' the shared row count, cell height, cursor and flag but keeps the score.
    ''' </summary>
    Public Sub TworzMigotka3(ByRef _panel As Panel, ByVal wysKomurki As Integer, ByVal _lista As List(Of String), ByVal dlugosc As Integer)

        migotek3.Controls.Clear()
        lista2.Clear()
        M2.Controls.Clear()
        dlugosctrzeciejkolumny = dlugosc
        wysokosckomurek = wysKomurki
        iloscWierszy = Math.Floor(_panel.Height / wysKomurki) - 1 'bo 2 wiersze zawsze są na start i na koniec

        For a = 0 To _lista.Count - 1
            lista2.Add(_lista.Item(a))
        Next

        _TableLayoutPanel2.ColumnCount = 2
        _TableLayoutPanel2.RowCount = 3
        _TableLayoutPanel2.Dock = DockStyle.Top
        _TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
        _TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

        migotek3.Height = _panel.Height
        migotek3.Dock = DockStyle.Bottom


        _TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        _TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))

        _panel.Controls.Add(migotek3)
        migotek3.BringToFront()

        Dim punkt As New Label
        If Not koncentrator3 Then
            With M2
                .Enabled = False
                .Text = "Start"
                .Visible = True
                AddHandler .Click, AddressOf Button_Click3
            End With
            With T2
                .Enabled = False
                .Text = ""
                .Visible = True
                .CharacterCasing = CharacterCasing.Upper
                AddHandler .TextChanged, AddressOf T_TextChanged3
            End With
            With punkt
                .Text = "Punkty:"
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopCenter

            End With

            With L2
                .Text = ""
                .Visible = True
                .Dock = DockStyle.Fill
                .TextAlign = ContentAlignment.TopLeft
            End With
        Else
            M2.Text = "Start"
            M2.Enabled = False
            M2.Focus()
            M2.BackColor = Color.FromArgb(240, 240, 240)
            T2.Text = ""
            T2.Enabled = False
            L2.Text = ""
            T2.BackColor = Color.White
            L2.Text = Math.Floor(punkty)

        End If

        _TableLayoutPanel2.Controls.Add(M2, 0, 0)
        _TableLayoutPanel2.Controls.Add(T2, 1, 0)
        _TableLayoutPanel2.Controls.Add(punkt, 0, 1)
        _TableLayoutPanel2.Controls.Add(L2, 1, 1)
        M2.Focus()
        migotek3.Controls.Add(_TableLayoutPanel2)

        tester = True
        koncentrator3 = True
        polozenieWiersza = 0
        ' TworzMigotka2 and this method gave focus to M1 and M2, so selection is moved back to
        ' stage 1's Start button, where play begins.
        M.Select()


    End Sub


    Private Sub T_TextChanged3(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Stage 3 answers are two characters longer than stage 1's.
        If T2.Text.Length = dlugoscPierwszejKolumny + 2 Then
            M2.Focus()
            M2.Select()
        End If
    End Sub

    ''' <summary>
    ''' Stage 3 handler, laid out like Button_Click2, except that its end branch reports the score
    ''' instead of unlocking another stage.
    ''' </summary>
    Public Sub Button_Click3(ByVal sender As Object, ByVal e As System.EventArgs)

        If tester Then 'bo klik powoduje, że procedura z obu forów sie wykonuje 

            If polozenieWiersza = 0 Then
                M2.Text = "Odsłoń"
                M2.Enabled = False
                T2.Focus()
                T2.Text = ""
                T2.BackColor = Color.White
                migotek3.Height -= wysokosckomurek
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek3.Height += wysokosckomurek
                polozenieWiersza += 1
                M2.Enabled = True
                tester = False

            ElseIf polozenieWiersza + 1 = iloscWierszy Then

                ' Hands the rounded-down total of all three stages to the host form. tester is
                ' left False and both stage 3 controls are disabled, which ends play.
                checker(Math.Floor(punkty))
                tester = False
                M2.Enabled = False
                T2.Enabled = False
                L2.Text = ""

                polozenieWiersza = 0

            Else 'jak nacisniety dowolny inny guzik

                M2.Text = "Odsłoń"
                migotek3.Height -= wysokosckomurek
                M2.Enabled = False
                polozenieWiersza += 1
                T2.Text = ""
                T2.BackColor = Color.White
                T2.Focus()
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                migotek3.Height += wysokosckomurek
                M2.Enabled = True
                tester = False

            End If

        Else

            If polozenieWiersza = 0 Then

                If Not superpamiec Then
                    If lista2.Item(0) = T2.Text Then
                        ' Stage 3 scores length / 3 per correct answer, which is 5/3 for length 5.
                        ' With 5 rows per stage, length 5 and all answers right, the total is 5·1
                        ' + 5·4/3 + 5·5/3 = 20.
                        punkty = punkty + 1 * dlugoscPierwszejKolumny / 3
                        L2.Text = Math.Floor(punkty)
                        T2.BackColor = Color.LightGreen
                    Else
                        T2.BackColor = Color.Tomato
                    End If

                    migotek3.Height -= wysokosckomurek
                    tester = True
                    M2.Text = "Następny"
                Else
                    If IsNumeric(lista2.Item(0)) Then
                        If Me.LiteryNaCyfry(lista2.Item(0), T2.Text) Then
                            punkty = punkty + (1 * dlugoscPierwszejKolumny) / 3
                            L2.Text = Math.Floor(punkty)
                            T2.BackColor = Color.LightGreen
                        Else
                            T2.BackColor = Color.Tomato
                        End If

                        migotek3.Height -= wysokosckomurek
                        tester = True
                        M2.Text = "Następny"
                    Else
                        If Me.zamianaCyfrNaLitery(lista2.Item(0), T2.Text) Then
                            punkty = punkty + (1 * dlugoscPierwszejKolumny) / 3
                            L2.Text = Math.Floor(punkty)
                            T2.BackColor = Color.LightGreen
                        Else
                            T2.BackColor = Color.Tomato
                        End If

                        migotek3.Height -= wysokosckomurek
                        tester = True
                        M2.Text = "Następny"
                    End If
                End If

            Else

                If Not superpamiec Then
                    ' Same unoffset index as stage 2, for the same reason.
                    If lista2.Item(polozenieWiersza) = T2.Text Then
                        punkty = punkty + (1 * dlugoscPierwszejKolumny) / 3
                        L2.Text = Math.Floor(punkty)
                        T2.BackColor = Color.LightGreen
                    Else
                        T2.BackColor = Color.Tomato
                    End If

                    migotek3.Height -= wysokosckomurek
                    M2.Text = "Następny"
                    tester = True
                Else
                    If IsNumeric(lista2.Item(polozenieWiersza)) Then
                        If Me.LiteryNaCyfry(lista2.Item(polozenieWiersza), T2.Text) Then
                            punkty = punkty + (1 * dlugoscPierwszejKolumny) / 3
                            L2.Text = Math.Floor(punkty)
                            T2.BackColor = Color.LightGreen
                        Else
                            T2.BackColor = Color.Tomato
                        End If

                        migotek3.Height -= wysokosckomurek
                        M2.Text = "Następny"
                        tester = True
                    Else
                        If Me.zamianaCyfrNaLitery(lista2.Item(polozenieWiersza), T2.Text) Then
                            punkty = punkty + (1 * dlugoscPierwszejKolumny) / 3
                            L2.Text = Math.Floor(punkty)
                            T2.BackColor = Color.LightGreen
                        Else
                            T2.BackColor = Color.Tomato
                        End If

                        migotek3.Height -= wysokosckomurek
                        M2.Text = "Następny"
                        tester = True
                    End If

                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the final score to the first open host form in this order. ZapamietywanieLiczb
    ''' receives it through PrzydzielPunkty; the others receive it through createEndPanel on their
    ''' task control. If none of these forms is open, nothing happens. The parameter hides the
    ''' punkty field inside this method.
    ''' </summary>
    Private Sub checker(ByVal punkty As Integer)

        If Application.OpenForms.OfType(Of ZapamietywanieLiczb).Any Then
            ZapamietywanieLiczb.PrzydzielPunkty(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
            dzien3.dzien3_zadanie1.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien9).Any Then
            dzien9.dzien9_zadanie1.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TechnikiPamieciowe_zapamietywanieCiagow.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien16).Any Then
            dzien16.dzien16_zadanie1.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie1.createEndPanel(punkty)
        ElseIf Application.OpenForms.OfType(Of dzien30).Any Then
            dzien30.dzien30_zadanie1.createEndPanel(punkty)
        End If

    End Sub

    ''' <summary>
    ''' Checks that text2 spells text1 as digits. Each character of text1 is looked up in
    ''' listaGlosek, and its position, minus 10 when above 9, must equal the typed digit: a
    ''' character at index 13 needs "3". A character not found gives -1, and "-1" never equals one
    ''' typed character, so the check fails. Blank input returns False, and unequal lengths reach
    ''' End Function without a Return, which yields False, Boolean's default.
    ''' </summary>
    Private Function zamianaCyfrNaLitery(ByVal text1 As String, ByVal text2 As String) As Boolean

        Dim text100 As String = ""

        If text2.Trim = "" Then
            Return False
        Else
            If text1.Length = text2.Length Then
                For a = 0 To text1.Length - 1
                    ' The Char widens to String for the lookup, so an entry is found only if it is
                    ' exactly that one-character string.
                    Dim wsk As Integer = Me.listaGlosek.IndexOf(text1(a))
                    If wsk > 9 Then
                        wsk = wsk - 10
                    End If
                    If wsk.ToString <> text2(a).ToString Then

                        Return False
                    End If
                Next
                Return True
            End If

        End If


    End Function

    ''' <summary>
    ''' Checks that text2 spells the digits of text1 as listaGlosek characters. For digit d at
    ''' position a, the typed character must equal listaGlosek(d) or listaGlosek(d + 10); for "07"
    ''' that means entry 0 or 10, then entry 7 or 17. Positions holding non-digits are not checked,
    ''' so any typed character passes there. Blank input gives False, and unequal lengths fall
    ''' through to False.
    ''' </summary>
    Private Function LiteryNaCyfry(ByVal text1 As String, ByVal text2 As String) As Boolean

        Dim text100 As String = ""
        If text2.Trim = "" Then

            Return False
        Else
            If text1.Length = text2.Length Then
                For a = 0 To text1.Length - 1
                    If IsNumeric(text1(a)) Then
                        Dim tekst As String = listaGlosek(CInt(text1(a).ToString))
                        If Me.listaGlosek(CInt(text1(a).ToString)).ToString <> text2(a).ToString Then
                            ' Second chance: the same digit also maps to the entry ten places
                            ' later, and this lookup runs only when the first one fails.
                            If Me.listaGlosek(CInt(text1(a).ToString) + 10).ToString <> text2(a).ToString Then

                                Return False
                            End If

                        End If
                    End If


                Next
                Return True

            End If
        End If

    End Function

End Class
