''' <summary>
''' Builds one page of a two-column reading exercise inside `_panel`: the old content is disposed,
''' the panel is widened from the level, and a new three-column TableLayoutPanel is filled with a
''' left string, a dot and a right string on each row. `rodzaj` chooses the content: 0 gives letter
''' strings, 1 gives digit strings and 2 gives words taken from `Zasoby`. The class-level lists
''' carry the drawn strings from the drawing loops to the label loop, and each call clears them
''' first. Each row's labels get larger inner margins as the row index grows, so the pairs move
''' further apart down the page, and `tb` is widened to match the last row.
''' </summary>
Public Class poszerzaniePolaWidzenia_cwiczenie1_class4
    Dim zasoby As New Zasoby
	Dim listaL, listaR As New List(Of String) 'Lista słow, liczb
    Dim slowoL, slowoR As New List(Of String) 'W nich zapisywane są słowa, a do listy trafiają przy losowaniu
	Dim randomNum As New Random()

	Public Sub generujIloscWierszy(ByRef _panel As Panel, wysKomurki As Integer, rodzaj As Integer, poziom As Integer, szerokosc As Integer, ByRef tb As Panel)

        ' The controls are copied out before `Clear` so they can still be disposed afterwards,
        ' including each label's Font, because every call creates new Font objects.
        Dim stare(_panel.Controls.Count - 1) As Control
        _panel.Controls.CopyTo(stare, 0)
        _panel.Controls.Clear()
        For Each stary As Control In stare
            If TypeOf stary Is TableLayoutPanel Then
                For Each lbl As Control In stary.Controls
                    If TypeOf lbl Is Label Then lbl.Font.Dispose()
                Next
            End If
            stary.Dispose()
        Next
		Dim wysokosc As Integer = _panel.Height
		Dim tableLayoutPanel As New TableLayoutPanel
		Dim fullPoziom As Integer
		listaR.Clear() 'Lista słow, liczb
        listaL.Clear()
		slowoL.Clear()
        slowoR.Clear()

		' This is the number of fixed-height rows that fit. For example, a height of 400 with
		' 30-pixel cells gives Int(13.33), which is 13.
		fullPoziom = Int(wysokosc / wysKomurki)


		''''''''''''JAk bedzie wiecej niz 5 kolumn, to powiekszamy panel
		Dim szerokoscRodzica As Integer = _panel.Parent.Width
        ' `pog` is the tens digit plus one and sets the string length, while `poziom` keeps only
        ' the units digit. For example, 27 gives `pog` 3 and `poziom` 7, so the width is
        ' 200+30*8=440 unless the parent is narrower.
        Dim pog As Integer = Int(poziom / 10) + 1
        poziom = poziom - (pog - 1) * 10
        If pog > 5 Then
            ' For example, 63 gives `pog` 7 and `poziom` 3, so the width is 200+6*10*4=440, capped
            ' at the parent width minus 50.
            If 200 + (pog - 1) * 10 * (poziom + 1) > szerokoscRodzica Then
                _panel.Width = szerokoscRodzica - 50
            Else
                _panel.Width = 200 + (pog - 1) * 10 * (poziom + 1)
            End If
        Else
            If 200 + 30 * (poziom + 1) > szerokoscRodzica Then
                _panel.Width = szerokoscRodzica - 100
            Else
                _panel.Width = 200 + 30 * (poziom + 1)
            End If

        End If


		tableLayoutPanel.ColumnCount = 3
		' The extra last row has a percent style, so it takes up the height left below the fixed
		' rows.
		tableLayoutPanel.RowCount = fullPoziom + 1
		tableLayoutPanel.BackColor = Color.White
		tableLayoutPanel.Dock = DockStyle.Fill
		tableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
		tableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20))
		tableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))

		For i As Integer = 0 To fullPoziom - 1
			tableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, wysKomurki))
		Next
		tableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

		Dim letterWord As Integer
        If rodzaj = 0 Then
			'Listy do losowania liter dla statycznego tekstu:
			For i As Integer = 0 To fullPoziom - 1
				Dim zal As String = ""
                For j As Integer = 0 To pog - 1
					' Next(1, n) never returns 0, so the value cast to LetterType is 1 to n-1.
					' Each string is `pog` such draws joined together.
					letterWord = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                    zal &= CType(letterWord, Zasoby.LetterType).ToString
                Next
                listaL.Add(zal)
			Next
			For i As Integer = 0 To fullPoziom - 1
				Dim zar As String = ""
                For j As Integer = 0 To pog - 1
					letterWord = randomNum.Next(1, [Enum].GetValues(GetType(Zasoby.LetterType)).Length)
                    zar &= CType(letterWord, Zasoby.LetterType).ToString
                Next
                listaR.Add(zar)
			Next
        ElseIf rodzaj = 1 Then
			For i As Integer = 0 To fullPoziom - 1
				Dim zal As String = ""
	            For j As Integer = 0 To pog - 1
	                ' Each string is `pog` random digits from 0 to 9, and a leading zero is
	                ' allowed.
	                zal &= Convert.ToString(randomNum.Next(0, 10))
	            Next
	            listaL.Add(zal)
	            zal = ""
	            For j As Integer = 0 To pog - 1
	                zal &= Convert.ToString(randomNum.Next(0, 10))
	            Next
	            listaR.Add(zal)
			Next
        ElseIf rodzaj = 2 Then
			' Words two letters longer than the strings of the same level, as in the extended-words
			' exercise, since the shortest word list holds 3-letter words.
			Dim slowa As List(Of String) = CallByName(zasoby, "lista_" & (pog + 2) & "literowa", CallType.Get)
			slowa.Clear()
			CallByName(zasoby, "GenerujLista" & (pog + 2) & "Literowa", CallType.Method)
			For i As Integer = 0 To fullPoziom - 1
				' Words are drawn with replacement, so they can repeat. If `slowa` is empty,
				' Next(0,0) returns 0 and the indexing throws.
				slowoL.Add(slowa(randomNum.Next(0, slowa.Count)))
				slowoR.Add(slowa(randomNum.Next(0, slowa.Count)))
			Next
		End If


		'Generowanie tabelki
		For i As Integer = 0 To fullPoziom - 1

			Dim computeLabel As New Label 'labelL (w wiersju po lewej), labelR (po prawej)
			Dim labelR As New Label
			Dim symbolLogic As New Label

			With computeLabel
				.Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaL(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaL(i)
                Else
                    .Text = slowoL(i)
                End If
				' The right margin grows with the row. For example, with `szerokosc` 5, row 4 gets
				' 20 pixels, which pushes the text away from the centre dot.
				.Margin = New Padding(3, 3, szerokosc * i, 3)
				.Visible = True
				.TextAlign = ContentAlignment.MiddleRight
				.Font = New Font("Arial", 14.25, FontStyle.Bold)
			End With
			tableLayoutPanel.Controls.Add(computeLabel, 0, i)

			With symbolLogic
				.Visible = True
				.Text = "•"
				.TextAlign = ContentAlignment.MiddleCenter
				.Font = New Font("Arial", 12, FontStyle.Bold)
				.Margin = New Padding(0, 0, 0, 0)
				.Dock = DockStyle.Fill
			End With
			tableLayoutPanel.Controls.Add(symbolLogic, 1, i)

			With labelR
				.Dock = DockStyle.Fill
                If rodzaj = 0 Then
                    .Text = listaR(i)
                ElseIf rodzaj = 1 Then
                    .Text = listaR(i)
                Else
                    .Text = slowoR(i)
                End If
				' This mirrors the left label's margin, so both sides move apart evenly.
				.Margin = New Padding(szerokosc * i, 3, 3, 3)
				.Visible = True
				.TextAlign = ContentAlignment.MiddleLeft
				.Font = New Font("Arial", 14.25, FontStyle.Bold)
			End With
			tableLayoutPanel.Controls.Add(labelR, 2, i)

			If i = fullPoziom - 1 Then
				' On the last row `tb` is sized from the widest spacing. For example, `szerokosc`
				' 5, i 12 and `pog` 2 give 2*(60+40)+100=300, capped at the parent width minus 50.
				If 2 * (szerokosc * i + 20 * pog) + 100 > szerokoscRodzica Then
					tb.Width = szerokoscRodzica - 50
				Else
					tb.Width = 2 * (szerokosc * i + 20 * pog) + 100
				End If
			End If

		Next
		
		' The table is attached only after all its rows are filled.
		_panel.Controls.Add(tableLayoutPanel)

	End Sub


End Class
