''' <summary>
''' Runs a timed row-reading drill inside a control that stretches itself to fill its parent. start
''' fills Panel3 with rows for a level and starts two timers. Timer1 slides Panel6 left one pixel
''' per tick, and Timer2 hands Panel3 to the zaslonka helper after five ticks. When Panel6 reaches
''' -120 the round ends: the score goes to whichever day or random-training form is open, and a
''' results panel appears. Refresh_me pauses the slider and asks whether the letters were readable;
''' the Yes and No handlers rebuild Panel3 at a new or kept level, add points and restart both
''' timers, sharing the poziom, punkty and valey fields.
''' </summary>
Public Class dzien1_zadanie2
	Private szerokosc_okna As Integer
	''' <summary>
	''' Fills Panel3 with rows each time a round is built; the third argument is 0 when liczbyLitery
	''' is True and 1 otherwise, and the last one is the level.
	''' </summary>
	Private generator_tabeli As New poszerzaniePolaWidzenia_cwiczenie1_class1
	Private tworzzaslonke As New zaslonka
	''' <summary>
	''' Current level: start sets it, Yes raises it by one up to 99, and No lowers it by one on
	''' every third press but never below 1.
	''' </summary>
	Private poziom As Integer
	Private licznikPoziomu As Integer
	''' <summary>
	''' Running score of a round: start seeds it with the level, each Yes or No answer adds to it,
	''' and Timer1 reports it when the slider runs out.
	''' </summary>
	Private punkty As Integer = 0
	''' <summary>
	''' Content mode chosen by start and reused whenever Yes or No rebuilds the rows.
	''' </summary>
	Private liczbyLitery As Boolean
	''' <summary>
	''' Remembers which parent had its Resize hooked, so the handler can be removed when this
	''' control moves; otherwise an old parent would keep resizing it.
	''' </summary>
	Private _lastParent As Control
	''' <summary>
	''' Results panel; createEndPanel reuses the same instance every round and start removes it
	''' again.
	''' </summary>
	Private panel_odpowiedzi2 As New Panel
	Private _label11 As New Label
	Private _label22 As New Label
	Private _label33 As New Label
	''' <summary>
	''' These three fields are passed to na_loadzie when a positive score is recorded, and
	''' data_najwiekszaZBazy then goes on to na_exicie.
	''' </summary>
	Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
	Dim data_najwiekszaZBazy As DateTime
	Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
	Dim poziommax As Integer = 0
	Dim lewel As Integer
	Dim Timer2_ttik As Integer = 0

#Region "___Resize Controla"
	''' <summary>
	''' Also attached to the parent's Resize in ParentChanged, so it runs when either this control
	''' or its parent changes size.
	''' </summary>
	Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		resizeToParentWidth()
	End Sub

	''' <summary>
	''' Pins the control to the left edge with the parent's client size; without a parent, for
	''' example before it is added, it does nothing.
	''' </summary>
	Private Sub resizeToParentWidth()
		If Not (Me.Parent Is Nothing) Then
			Me.Left = 0
			Me.Width = Me.Parent.ClientSize.Width
			Me.Height = Me.Parent.ClientSize.Height
		End If
	End Sub

	''' <summary>
	''' The old parent is unhooked before the new one is hooked, so only one parent at a time can
	''' drive the resize; the immediate resize makes the control fit without waiting for the next
	''' resize event.
	''' </summary>
	Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
		If Not _lastParent Is Nothing Then
			RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
		End If

		_lastParent = Me.Parent

		If Not Me.Parent Is Nothing Then
			AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
			resizeToParentWidth()
		End If
	End Sub
#End Region

	''' <summary>
	''' Both timers are stopped first so no tick from an earlier round fires during setup.
	''' Timer2_ttik is zeroed so the five-tick delay counts from here, Panel6 goes back to 0 for the
	''' full 120-tick run, and removing panel_odpowiedzi2 clears the last result. The score starts
	''' equal to the level, so start(3, ...) begins at 3 points. valey is not reset here.
	''' </summary>
	Sub start(ByVal lewel As Integer, ByVal _liczbyLitery As Boolean)
		Timer1.Stop()
		Timer2.Stop()
		Timer2_ttik = 0
		Panel3.Controls.Clear()
		Panel6.Location = New Point(0, 0)
		Panel3.Enabled = True
		Me.Controls.Remove(panel_odpowiedzi2)
		poziom = lewel
		Label3.Text = poziom
		liczbyLitery = _liczbyLitery
		punkty = poziom
		Label2.Text = punkty.ToString

		If liczbyLitery = True Then
			generator_tabeli.generujIloscWierszy(Panel3, 30, 0, lewel)
		Else
			generator_tabeli.generujIloscWierszy(Panel3, 30, 1, lewel)

		End If
		Label2.Text = punkty

		' Centres Panel3 horizontally and keeps its Y position; with Width 800 and Panel3.Width
		' 500 the X is 150. The Double from / is rounded when it becomes the Integer coordinate.
		Panel3.Location = New Point((((Me.Width - Panel3.Width) / 2)), Panel3.Location.Y)
		Panel3.Visible = True
		Timer1.Start()
		Timer2.Start()

	End Sub
	''' <summary>
	''' Panel6 starts at X 0, so the round ends on the 120th tick, when X reaches -120. Resetting
	''' the slider and stopping both timers makes the end-of-round block run only once.
	''' </summary>
	Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
		Dim lokalizacjaslupkaTimer As New Point()
		lokalizacjaslupkaTimer = Panel6.Location
		lokalizacjaslupkaTimer.X -= 1

		Panel6.Location = lokalizacjaslupkaTimer
		If lokalizacjaslupkaTimer.X <= -120 Then
			Panel3.Enabled = False
			'przestawianie suwaka na początek
			Panel6.Location = New Point(0, 0)
			Timer1.Stop()
			Timer2.Stop()
			'-----------

			Label2.Text = punkty

			' Only the first form type found, in this order, gets the score, and each branch
			' writes through that form's default instance. Both branches add one entry to
			' ListaPunktow and one to najlepszeWyniki, so the lists stay one entry per finished
			' round.
			If (From f In Application.OpenForms.OfType(Of dzien1)).Any Then
				' A positive score is added to the running sum. MaksymalnaIloscPkt is read before
				' na_exicie receives this round's score and level.
				If punkty > 0 Then
					dzien1.punkty_suma += punkty
					dzien1.ListaPunktow.Add(punkty)

					dzien1.Label3.Text = dzien1.punkty_suma
					dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))


					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dziien 0 punktow
					dzien1.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					' With zero or less, a 0 is still recorded so the round keeps its list entry,
					' but nothing reaches na_loadzie or na_exicie.
					dzien1.punkty_suma += 0
					dzien1.Label3.Text = dzien1.punkty_suma
					dzien1.ListaPunktow.Add(0)


				End If

				' Turns on the form's PictureBox2 and sets its image, so the next step can be
				' taken after the round.
				dzien1.PictureBox2.Enabled = True
				dzien1.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien1.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien2)).Any Then
				If punkty > 0 Then
					dzien2.punkty_suma += punkty
					dzien2.ListaPunktow.Add(punkty)

					dzien2.Label3.Text = dzien2.punkty_suma
					dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien2.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien2.punkty_suma += 0
					dzien2.Label3.Text = dzien2.punkty_suma
					dzien2.ListaPunktow.Add(0)


				End If
				dzien2.PictureBox2.Enabled = True
				dzien2.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien2.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien3)).Any Then
				If punkty > 0 Then
					dzien3.punkty_suma += punkty
					dzien3.ListaPunktow.Add(punkty)

					dzien3.Label3.Text = dzien3.punkty_suma
					dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien3.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien3.punkty_suma += 0
					dzien3.Label3.Text = dzien3.punkty_suma
					dzien3.ListaPunktow.Add(0)


				End If
				dzien3.PictureBox2.Enabled = True
				dzien3.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien4)).Any Then
				If punkty > 0 Then
					dzien4.punkty_suma += punkty
					dzien4.ListaPunktow.Add(punkty)

					dzien4.Label3.Text = dzien4.punkty_suma
					dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien4.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien4.punkty_suma += 0
					dzien4.Label3.Text = dzien4.punkty_suma
					dzien4.ListaPunktow.Add(0)


				End If
				dzien4.PictureBox2.Enabled = True
				dzien4.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien4.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien5)).Any Then
				If punkty > 0 Then
					dzien5.punkty_suma += punkty
					dzien5.ListaPunktow.Add(punkty)

					dzien5.Label3.Text = dzien5.punkty_suma
					dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien5.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien5.punkty_suma += 0
					dzien5.Label3.Text = dzien5.punkty_suma
					dzien5.ListaPunktow.Add(0)


				End If
				dzien5.PictureBox2.Enabled = True
				dzien5.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien5.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage

			ElseIf (From f In Application.OpenForms.OfType(Of dzien6)).Any Then
				If punkty > 0 Then
					dzien6.punkty_suma += punkty
					dzien6.ListaPunktow.Add(punkty)

					dzien6.Label3.Text = dzien6.punkty_suma
					dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien6.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien6.punkty_suma += 0
					dzien6.Label3.Text = dzien6.punkty_suma
					dzien6.ListaPunktow.Add(0)


				End If
				dzien6.PictureBox2.Enabled = True
				dzien6.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien6.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien7)).Any Then
				If punkty > 0 Then
					dzien7.punkty_suma += punkty
					dzien7.ListaPunktow.Add(punkty)

					dzien7.Label3.Text = dzien7.punkty_suma
					dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien7.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien7.punkty_suma += 0
					dzien7.Label3.Text = dzien7.punkty_suma
					dzien7.ListaPunktow.Add(0)


				End If
				dzien7.PictureBox2.Enabled = True
				dzien7.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien7.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien8)).Any Then
				If punkty > 0 Then
					dzien8.punkty_suma += punkty
					dzien8.ListaPunktow.Add(punkty)

					dzien8.Label3.Text = dzien8.punkty_suma
					dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien8.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien8.punkty_suma += 0
					dzien8.Label3.Text = dzien8.punkty_suma
					dzien8.ListaPunktow.Add(0)


				End If
				dzien8.PictureBox2.Enabled = True
				dzien8.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien8.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien9)).Any Then
				If punkty > 0 Then
					dzien9.punkty_suma += punkty
					dzien9.ListaPunktow.Add(punkty)

					dzien9.Label3.Text = dzien9.punkty_suma
					dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien9.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien9.punkty_suma += 0
					dzien9.Label3.Text = dzien9.punkty_suma
					dzien9.ListaPunktow.Add(0)


				End If
				dzien9.PictureBox2.Enabled = True
				' Unlike the other day forms, dzien9 gets a different image resource here.
				dzien9.PictureBox2.Image = My.Resources.ncwiczenie_ac
				dzien9.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of dzien10)).Any Then
				If punkty > 0 Then
					dzien10.punkty_suma += punkty
					dzien10.ListaPunktow.Add(punkty)

					dzien10.Label3.Text = dzien10.punkty_suma
					dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))

					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dzien 0 punktow
					dzien10.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					dzien10.punkty_suma += 0
					dzien10.Label3.Text = dzien10.punkty_suma
					dzien10.ListaPunktow.Add(0)


				End If
				dzien10.PictureBox2.Enabled = True
				dzien10.PictureBox2.Image = My.Resources.nastepnecwi_nm
				dzien10.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			ElseIf (From f In Application.OpenForms.OfType(Of losowe_treningi)).Any Then
				If punkty > 0 Then
					losowe_treningi.punkty_suma += punkty
					losowe_treningi.ListaPunktow.Add(punkty)

					losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
					losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))


					Wykresy_postepu_Class.na_loadzie("PPW_Linie", zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
					Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, "PPW_Linie", poziom)
				Else

					' dziien 0 punktow
					losowe_treningi.najlepszeWyniki.Add(Wykresy_postepu_Class.MaksymalnaIloscPkt("PPW_Linie"))
					losowe_treningi.punkty_suma += 0
					losowe_treningi.Label3.Text = losowe_treningi.punkty_suma
					losowe_treningi.ListaPunktow.Add(0)

				End If

				losowe_treningi.PictureBox2.Enabled = True
				losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
				losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
			End If


			' Runs for every finished round, including when none of the listed forms is open.
			createEndPanel()
		End If
	End Sub

	''' <summary>
	''' Shows the round's score in a panel centred in the control; with Me.Width 800 its X is (800 -
	''' 298) / 2 = 251. The three labels are the same instances each time, and only _label22's text
	''' changes to the current punkty. Panel3 is disabled so the finished rows take no more input.
	''' </summary>
	Private Sub createEndPanel()
		Panel3.Enabled = False
		'----
		With panel_odpowiedzi2
			.Size = New Size(298, 193)
			.Location = New Point((Me.Width - 298) / 2, (Me.Height - 193) / 2)
			.BorderStyle = BorderStyle.FixedSingle
			.BackColor = Color.FromArgb(240, 240, 240)
		End With
		Me.Controls.Add(panel_odpowiedzi2)
		'-----
		''======================NAGLOWEK W PANELU ODPOWIEDZI


		With _label11
			.Text = "Zdobyłeś:"
			.Location = New Point(18, 12)
			.Size = New Size(151, 33)
			.ForeColor = Color.FromArgb(100, 100, 100)
			.Font = New Font("Arial", 21, FontStyle.Bold)
		End With
		panel_odpowiedzi2.Controls.Add(_label11)
		'---------------------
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

		' Keeps the results panel above Panel3 and the other controls.
		panel_odpowiedzi2.BringToFront()
	End Sub

	Dim valey As Integer = 0

	''' <summary>
	''' Counts Timer2 ticks and, on the fifth, stops Timer2 and calls TworzMigotka once for the
	''' round. Timer1 keeps running. Resetting the counter makes the next restart from start, Yes or
	''' No wait five ticks again.
	''' </summary>
	Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
		Timer2_ttik += 1
		If Timer2_ttik = 5 Then
			Timer2.Stop()
			tworzzaslonke.TworzMigotka(Panel3, 30, 2)
			Timer2_ttik = 0
		End If
	End Sub

	'----------------
	Dim koncentrator As Boolean = True
	'---------------------------------------

	'-----------
	Private _label As New Label
	Private _buttonTak As New Button
	Private _buttonNie As New Button

	'--------------------------------------------
	Dim panel_odpowiedzi As Panel = New Panel()
	''' <summary>
	''' Builds the Yes/No question panel centred in the control. koncentrator is True only on the
	''' first call: that call creates the label and buttons and attaches the Click handlers. Later
	''' calls only make the panel visible and re-add the same controls, so each handler is attached
	''' once; attaching it again would run every answer twice.
	''' </summary>
	Private Sub createPanel()
		With panel_odpowiedzi
			.Size = New Size(397, 162)
			.Location = New Point((Me.Width - 397) / 2, (Me.Height - 162) / 2)
			.BorderStyle = BorderStyle.FixedSingle
			.BackColor = Color.FromArgb(240, 240, 240)
		End With
		Me.Controls.Add(panel_odpowiedzi)
		'-----
		If koncentrator = True Then
			With _label
				.Text = "Czy litery były czytelne ??"
				.Location = New Point(36, 31)
				.Size = New Size(310, 29)
				.ForeColor = Color.FromArgb(100, 100, 100)
				.Font = New Font("Arial", 18, FontStyle.Bold)
			End With
			panel_odpowiedzi.Controls.Add(_label)

			'------------------------
			With _buttonNie
				.Location = New Point(11, 87)
				.Text = "Nie, muszę jeszcze trochę poćwiczyć"
				.Size = New Size(155, 62)
			End With
			panel_odpowiedzi.Controls.Add(_buttonNie)
			AddHandler _buttonNie.Click, AddressOf ButtonNie_Click

			'-----------------------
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
			'-----
			panel_odpowiedzi.Controls.Clear()
			panel_odpowiedzi.Controls.Add(_label)
			panel_odpowiedzi.Controls.Add(_buttonTak)
			panel_odpowiedzi.Controls.Add(_buttonNie)

		End If

		panel_odpowiedzi.BringToFront()
	End Sub
	''' <summary>
	''' Public entry point that pauses only the slider (Timer1), not Timer2, then shows the
	''' question. Focus goes to Yes, so the Enter key picks it.
	''' </summary>
	Public Sub Refresh_me()
		Timer1.Stop()
		createPanel()
		_buttonTak.Focus()
		_buttonTak.Select()
	End Sub
	''' <summary>
	''' Controls.Clear alone would only detach the old tables, so they are disposed first. The loop
	''' walks a ToList copy because each Dispose removes a table from Panel3.Controls. The level
	''' rises by one up to 99 and the new level is added to the score: level 4 becomes 5 and adds 5
	''' points. valey goes back to 0 so the No count starts over. Panel6 is not reset, so the slider
	''' continues from where Refresh_me paused it.
	''' </summary>
	Private Sub ButtonTak_Click(sender As Object, e As EventArgs)
		' Under Mono the hidden answer buttons can still take a key press once the panel is gone.
		If Not panel_odpowiedzi.Visible Then Exit Sub
		panel_odpowiedzi.Visible = False
		Panel3.Visible = False
		For Each tabela As TableLayoutPanel In Panel3.Controls.OfType(Of TableLayoutPanel)().ToList()
			tabela.Dispose()
		Next
		Panel3.Controls.Clear()
		If poziom < 99 Then poziom += 1
		Label3.Text = poziom
		valey = 0
		punkty += poziom
		Label2.Text = punkty.ToString
		If liczbyLitery = True Then
			generator_tabeli.generujIloscWierszy(Panel3, 30, 0, poziom)
		Else
			generator_tabeli.generujIloscWierszy(Panel3, 30, 1, poziom)

		End If
		Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)
		Panel3.Visible = True
		Timer1.Start()
		Timer2.Start()
	End Sub

	''' <summary>
	''' valey counts No answers since the last Yes. Tracing from 0: the first No leaves 1, the
	''' second leaves 2, and the third finds 2, lowers the level, then leaves 1. So the third No in
	''' a row, and every third one after it, drops the level by one, but not below 1. The rows are
	''' rebuilt as in the Yes handler, and the slider again continues from its paused position.
	''' </summary>
	Private Sub ButtonNie_Click(sender As Object, e As EventArgs)
		' Under Mono the hidden answer buttons can still take a key press once the panel is gone.
		If Not panel_odpowiedzi.Visible Then Exit Sub
		panel_odpowiedzi.Visible = False

		If valey = 2 Then
			If poziom >= 2 Then poziom = poziom - 1
			valey = 0
		End If
		valey += 1

		Panel3.Visible = False
		For Each tabela As TableLayoutPanel In Panel3.Controls.OfType(Of TableLayoutPanel)().ToList()
			tabela.Dispose()
		Next
		Panel3.Controls.Clear()
		Label3.Text = poziom
		' Adds the tens part plus one plus the last digit of the level: level 23 gives 2 + 1 + 3 =
		' 6, level 10 gives 1 + 1 + 0 = 2, and level 7 gives 0 + 1 + 7 = 8.
		punkty += Math.Floor(poziom / 10) + 1 + poziom - (Math.Floor(poziom / 10) * 10)
		Label2.Text = punkty.ToString
		If liczbyLitery = True Then
			generator_tabeli.generujIloscWierszy(Panel3, 30, 0, poziom)
		Else
			generator_tabeli.generujIloscWierszy(Panel3, 30, 1, poziom)

		End If
		Panel3.Location = New Point((Me.Width - Panel3.Width) / 2, Panel3.Location.Y)
		Panel3.Visible = True
		Timer1.Start()
		Timer2.Start()
	End Sub
	'---------------------------------------
	Private Sub dzien1_zadanie2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Centres Panel14 horizontally when the control loads and keeps its vertical position.
		Panel14.Location = New Point((Me.Width - Panel14.Width) / 2, Panel14.Location.Y)
	End Sub
End Class
