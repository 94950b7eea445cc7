''' <summary>
''' Builds a one-column table of word labels inside a given panel. generujIloscWierszy first frees
''' the earlier table through zwolnijTabele, then picks three word lists from Zasoby by the level in
''' szerokosc, sizes the rows from the panel height, and fills each block of four rows with a blank
''' row followed by one random word from each list, each label drawn over a red vertical line. The
''' three generuj_listy_slow functions share one Zasoby instance and return its lists directly, so
''' slowoA, slowoB and slowoC are Zasoby's own lists.
''' </summary>
Public Class poszerzanie_pola_widzenia_tekst_z_linia_Class
    ''' <summary>
    ''' The only source of word lists; the generuj functions clear its lists, regenerate them and
    ''' hand back references to them.
    ''' </summary>
    Dim zasoby As New Zasoby

    Dim slowoA As New List(Of String)
    Dim slowoB As New List(Of String)
    Dim slowoC As New List(Of String)

    Dim randomNum As New Random

    ''' <summary>
    ''' One Font instance shared by every label this class creates, rather than one per label.
    ''' </summary>
    Dim czcionka As New Font("Arial", 14.25, FontStyle.Bold)

    ''' <summary>
    ''' Rebuilds the panel from scratch on each call: szerokosc is the level given to the three list
    ''' selectors, and wysKomurki is the fixed pixel height of each row.
    ''' </summary>
    Public Sub generujIloscWierszy(ByRef _panel As Panel, wysKomurki As Integer, szerokosc As Integer)

        ' Must run before Controls.Clear, because after Clear the old table and its bitmaps could
        ' no longer be found to be disposed.
        zwolnijTabele(_panel)
        _panel.Controls.Clear()

        ' Level n selects list letters n, n+1 and n+2; for example, level 3 gives listaC, listaD
        ' and listaE.
        slowoA = generuj_listy_slowA(szerokosc)
        slowoB = generuj_listy_slowB(szerokosc)
        slowoC = generuj_listy_slowC(szerokosc)

        Dim wysokosc = _panel.Height
        Dim iloscKomurek As Integer

        '//////////////////TABLAYOUT//////////////////////////
        Dim TableLayoutPanel1 As New TableLayoutPanel


        ' The count is floored to whole rows, then floored to a multiple of four so every block is
        ' complete: a 500 px panel with 30 px rows gives Floor(16.67)=16, then 4*Floor(4)=16; a
        ' 100 px panel gives 3, then 4*Floor(0.75)=0, so no word rows. A zero wysKomurki makes the
        ' quotient infinite, and its conversion to Integer throws OverflowException.
        iloscKomurek = Math.Floor(wysokosc / wysKomurki)
        iloscKomurek = 4 * (Math.Floor(iloscKomurek / 4))

        TableLayoutPanel1.ColumnCount = 1
        ' The extra row uses the percent style added after the loop and absorbs the leftover
        ' height below the fixed rows.
        TableLayoutPanel1.RowCount = iloscKomurek + 1

        TableLayoutPanel1.BackColor = Color.White
        TableLayoutPanel1.Dock = DockStyle.Fill

        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))

        For i = 0 To iloscKomurek - 1
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))

        Next

        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

        Dim ktorySlowaStasuje As Integer = 0
        Dim ktoryLabel As Integer

        For i = 0 To iloscKomurek - 1
            ' Rows 0, 4, 8 and so on stay empty as spacers and reset the selector to 1, so rows 1
            ' to 3 of each block take a word from slowoA, slowoB and slowoC in that order.
            If i = 0 Or (i Mod 4 = 0) Then
                ktoryLabel = 0
                ktorySlowaStasuje = 1
            Else
                Dim label As New Label


                With label
                    .Dock = DockStyle.Fill
                    If ktorySlowaStasuje = 1 Then
                        ' Next excludes its upper bound, so ktore is a valid index; on an empty
                        ' list it returns 0 and Item(0) throws ArgumentOutOfRangeException.
                        Dim ktore = randomNum.Next(0, slowoA.Count)
                        .Text = slowoA.Item(ktore)
                        ktorySlowaStasuje += 1
                    ElseIf ktorySlowaStasuje = 2 Then
                        Dim ktore = randomNum.Next(0, slowoB.Count)
                        .Text = slowoB.Item(ktore)
                        ktorySlowaStasuje += 1
                    ElseIf ktorySlowaStasuje = 3 Then
                        Dim ktore = randomNum.Next(0, slowoC.Count)
                        .Text = slowoC.Item(ktore)
                        ktorySlowaStasuje += 1
                    End If


                    .Visible = True
                    .TextAlign = ContentAlignment.MiddleCenter
                    .Font = czcionka

                    .Margin = New Padding(0, 0, 0, 0)
                End With

                '///////////////////////Image//////////////////////////////////

                Dim imageNumbers As New Bitmap(30, 30)
                Dim graphic As Graphics
                Dim pen As Pen

                ' Draws a 2 px red vertical line at x=15 from top to bottom of a 30 x 30 bitmap,
                ' which the label centers under its word.
                graphic = Graphics.FromImage(imageNumbers)
                pen = New Pen(Color.Red, 2)

                graphic.DrawLine(pen, 15, 0, 15, 30)
                ' The pen and Graphics are disposed at once, but the bitmap stays alive as the
                ' label's Image until zwolnijTabele disposes it on the next rebuild.
                pen.Dispose()
                graphic.Dispose()

                label.Image = imageNumbers
                label.ImageAlign = ContentAlignment.MiddleCenter

                TableLayoutPanel1.Controls.Add(label, 0, i)

                ktoryLabel += 1
            End If
        Next

        _panel.Controls.Add(TableLayoutPanel1)

    End Sub

    ''' <summary>
    ''' ToList takes snapshots, so items can be disposed while the underlying Controls collections
    ''' change; disposing a control removes it from its parent. Label images are disposed explicitly
    ''' because the bitmaps were created by this class.
    ''' </summary>
    Private Sub zwolnijTabele(_panel As Panel)
        For Each tabela As TableLayoutPanel In _panel.Controls.OfType(Of TableLayoutPanel)().ToList()
            For Each etykieta As Label In tabela.Controls.OfType(Of Label)().ToList()
                If etykieta.Image IsNot Nothing Then etykieta.Image.Dispose()
            Next
            tabela.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Level 1 gives listaA up to 15 giving listaO, and any other value, including 0 or negatives,
    ''' falls back to listaO; each branch clears the list before its Generuj_liste call.
    ''' </summary>
    Private Function generuj_listy_slowA(lewel As Integer) As List(Of String)

        Select Case lewel
            Case 1
                zasoby.listaA.Clear()
                zasoby.Generuj_listeA()

                Return zasoby.listaA
            Case 2
                zasoby.listaB.Clear()
                zasoby.Generuj_listeB()

                Return zasoby.listaB
            Case 3
                zasoby.listaC.Clear()
                zasoby.Generuj_listeC()

                Return zasoby.listaC
            Case 4
                zasoby.listaD.Clear()
                zasoby.Generuj_listeD()

                Return zasoby.listaD
            Case 5
                zasoby.listaE.Clear()
                zasoby.Generuj_listeE()

                Return zasoby.listaE
            Case 6
                zasoby.listaF.Clear()
                zasoby.Generuj_listeF()

                Return zasoby.listaF
            Case 7
                zasoby.listaG.Clear()
                zasoby.Generuj_listeG()

                Return zasoby.listaG
            Case 8
                zasoby.listaH.Clear()
                zasoby.Generuj_listeH()

                Return zasoby.listaH
            Case 9
                zasoby.listaI.Clear()
                zasoby.Generuj_listeI()

                Return zasoby.listaI
            Case 10
                zasoby.listaJ.Clear()
                zasoby.Generuj_listeJ()

                Return zasoby.listaJ
            Case 11
                zasoby.listaK.Clear()
                zasoby.Generuj_listeK()

                Return zasoby.listaK
            Case 12
                zasoby.listaL.Clear()
                zasoby.Generuj_listeL()

                Return zasoby.listaL
            Case 13
                zasoby.listaM.Clear()
                zasoby.Generuj_listeM()

                Return zasoby.listaM
            Case 14
                zasoby.listaN.Clear()
                zasoby.Generuj_listeN()

                Return zasoby.listaN
            Case 15
                zasoby.listaO.Clear()
                zasoby.Generuj_listeO()

                Return zasoby.listaO
            Case Else
                zasoby.listaO.Clear()
                zasoby.Generuj_listeO()

                Return zasoby.listaO
        End Select



    End Function


    ''' <summary>
    ''' Same mapping shifted by one letter: 1 gives listaB, 14 gives listaO, and 15 or any other
    ''' value gives listaP.
    ''' </summary>
    Private Function generuj_listy_slowB(lewel As Integer) As List(Of String)

        Select Case lewel
            Case 1
                zasoby.listaB.Clear()
                zasoby.Generuj_listeB()

                Return zasoby.listaB
            Case 2
                zasoby.listaC.Clear()
                zasoby.Generuj_listeC()

                Return zasoby.listaC
            Case 3
                zasoby.listaD.Clear()
                zasoby.Generuj_listeD()

                Return zasoby.listaD
            Case 4
                zasoby.listaE.Clear()
                zasoby.Generuj_listeE()

                Return zasoby.listaE
            Case 5
                zasoby.listaF.Clear()
                zasoby.Generuj_listeF()

                Return zasoby.listaF
            Case 6
                zasoby.listaG.Clear()
                zasoby.Generuj_listeG()

                Return zasoby.listaG
            Case 7
                zasoby.listaH.Clear()
                zasoby.Generuj_listeH()

                Return zasoby.listaH
            Case 8
                zasoby.listaI.Clear()
                zasoby.Generuj_listeI()

                Return zasoby.listaI
            Case 9
                zasoby.listaJ.Clear()
                zasoby.Generuj_listeJ()

                Return zasoby.listaJ
            Case 10
                zasoby.listaK.Clear()
                zasoby.Generuj_listeK()

                Return zasoby.listaK
            Case 11
                zasoby.listaL.Clear()
                zasoby.Generuj_listeL()

                Return zasoby.listaL
            Case 12
                zasoby.listaM.Clear()
                zasoby.Generuj_listeM()

                Return zasoby.listaM
            Case 13
                zasoby.listaN.Clear()
                zasoby.Generuj_listeN()

                Return zasoby.listaN
            Case 14
                zasoby.listaO.Clear()
                zasoby.Generuj_listeO()

                Return zasoby.listaO
            Case 15
                zasoby.listaP.Clear()
                zasoby.Generuj_listeP()

                Return zasoby.listaP
            Case Else
                zasoby.listaP.Clear()
                zasoby.Generuj_listeP()

                Return zasoby.listaP
        End Select



    End Function
    ''' <summary>
    ''' Shifted by two letters: 1 gives listaC, 14 gives listaP, and 15 or any other value gives
    ''' listaR, the letter after P in these branches.
    ''' </summary>
    Private Function generuj_listy_slowC(lewel As Integer) As List(Of String)

        Select Case lewel
            Case 1
                zasoby.listaC.Clear()
                zasoby.Generuj_listeC()

                Return zasoby.listaC
            Case 2
                zasoby.listaD.Clear()
                zasoby.Generuj_listeD()

                Return zasoby.listaD
            Case 3
                zasoby.listaE.Clear()
                zasoby.Generuj_listeE()

                Return zasoby.listaE
            Case 4
                zasoby.listaF.Clear()
                zasoby.Generuj_listeF()

                Return zasoby.listaF
            Case 5
                zasoby.listaG.Clear()
                zasoby.Generuj_listeG()

                Return zasoby.listaG
            Case 6
                zasoby.listaH.Clear()
                zasoby.Generuj_listeH()

                Return zasoby.listaH
            Case 7
                zasoby.listaI.Clear()
                zasoby.Generuj_listeI()

                Return zasoby.listaI
            Case 8
                zasoby.listaJ.Clear()
                zasoby.Generuj_listeJ()

                Return zasoby.listaJ
            Case 9
                zasoby.listaK.Clear()
                zasoby.Generuj_listeK()

                Return zasoby.listaK
            Case 10
                zasoby.listaL.Clear()
                zasoby.Generuj_listeL()

                Return zasoby.listaL
            Case 11
                zasoby.listaM.Clear()
                zasoby.Generuj_listeM()

                Return zasoby.listaM
            Case 12
                zasoby.listaN.Clear()
                zasoby.Generuj_listeN()

                Return zasoby.listaN
            Case 13
                zasoby.listaO.Clear()
                zasoby.Generuj_listeO()

                Return zasoby.listaO
            Case 14
                zasoby.listaP.Clear()
                zasoby.Generuj_listeP()

                Return zasoby.listaP
            Case 15
                zasoby.listaR.Clear()
                zasoby.Generuj_listeR()

                Return zasoby.listaR
            Case Else
                zasoby.listaR.Clear()
                zasoby.Generuj_listeR()

                Return zasoby.listaR
        End Select



    End Function
End Class
