''' <summary>
''' Builds and runs a word-search exercise. generujTekst loads a text file and cuts it into
''' passages, and WybierzIpodzielTekst picks a random passage and takes a level-dependent number of
''' its words. kreatorStrony lays those words out as clickable labels in a panel and picks one of
''' them as the target shown to the user. The calls must run in that order, since each one reads the
''' list the previous one fills: listaTekstow, then listaSlow. Clicks go to Label_falsz, which
''' scores a hit and restarts whichever host form is open, or marks a miss and nudges that form's
''' panel.
''' </summary>
Public Class Odnajdowanie_slowa_Class
    Dim wysokoscPanelu As Integer = 00
    Public iloscWierszy As Integer = 0
    Public _TableLayoutPanel As New TableLayoutPanel
    ''' <summary>
    ''' Level from the last WybierzIpodzielTekst call; it multiplies the points earned for each
    ''' correct click.
    ''' </summary>
    Dim _lewel As Integer
    Public listaLabeli As New List(Of List(Of Label))
    Public listaTekstow As New List(Of String)
    Dim tekst As String
    Dim randomNum As New Random
    Public listaSlow As New List(Of String) 'mojaListaZpliku
    ''' <summary>
    ''' Candidate targets: only words of five or more characters placed by kreatorStrony.
    ''' </summary>
    Dim listaslowDoLosowania As New List(Of String)
    ''' <summary>
    ''' Target word; a click counts as correct only when a label's text equals it exactly.
    ''' </summary>
    Public wybraneslowo As String
    ''' <summary>
    ''' Running score, never reset in this class; each hit adds 0.3 times the level.
    ''' </summary>
    Public punkty As Double = 0
    ''' <summary>
    ''' Hover colors, filled by generujListekolorow and picked at random by mouseEnterGlow.
    ''' </summary>
    Dim listaKolorow As New List(Of Color)
    Public forntSzukanieslowa As New Font("Arial", 12.25, FontStyle.Bold)

    ''' <summary>
    ''' Every color has alpha 70, so the hover tint shows semi-transparent over the label.
    ''' </summary>
    Sub generujListekolorow()
        listaKolorow.Add(Color.FromArgb(70, 148, 110, 26))   'OliveDrab 
        listaKolorow.Add(Color.FromArgb(70, 164, 164, 4))   'Oliwkowy
        listaKolorow.Add(Color.FromArgb(70, 144, 27, 82))   'maroon DarkRed 
        listaKolorow.Add(Color.FromArgb(70, 145, 72, 40))    'Sienna 
        listaKolorow.Add(Color.FromArgb(70, 11, 118, 234))    'niebieski
        listaKolorow.Add(Color.FromArgb(70, 212, 85, 138))   'PaleVioletRed 
        listaKolorow.Add(Color.FromArgb(70, 116, 66, 189))    'DarkMagena ?
        listaKolorow.Add(Color.FromArgb(70, 255, 146, 1)) 'DarkOrange 'pomarańczowy 
        listaKolorow.Add(Color.FromArgb(70, 70, 64, 250))

        listaKolorow.Add(Color.FromArgb(70, 0, 204, 255))  ' cyan;
        listaKolorow.Add(Color.FromArgb(70, 108, 151, 202)) 'LightSteelBlue; 
        listaKolorow.Add(Color.FromArgb(70, 32, 117, 158))

    End Sub
    ''' <summary>
    ''' Rebuilds the panel from listaSlow, so WybierzIpodzielTekst must have run first. Words flow
    ''' left to right and wrap into rows, and the target is drawn at random from the placed words.
    ''' </summary>
    Sub kreatorStrony(ByRef _panel As Panel, ByRef WybraneSlowoText As Label)
        generujListekolorow()
        wybraneslowo = ""
        listaLabeli.Clear()
        ' Walks backwards because disposing a control removes it from the panel's Controls
        ' collection, which would shift the indexes of a forward loop.
        For i As Integer = _panel.Controls.Count - 1 To 0 Step -1
            If TypeOf _panel.Controls(i) Is Label Then
                _panel.Controls(i).Dispose()
            End If
        Next
        ' Removes whatever non-label controls remain after the labels were disposed.
        _panel.Controls.Clear()
        wysokoscPanelu = _panel.Height
        iloscWierszy = 100
        listaslowDoLosowania.Clear()

        Dim sizeLabel As Size = TextRenderer.MeasureText("B", forntSzukanieslowa)
        ' Row height is the measured height of one letter in the exercise font plus 4 pixels, so
        ' every row has the same pitch whatever the words are.
        Dim wysokoscWiersza As Integer = sizeLabel.Height + 4
        Dim iweiersz As Integer = 0
        Dim iloscKopiiWierszy As Integer = 0
        ' Horizontal cursor, the x where the next label starts; it and the left margin both begin
        ' at 20.
        Dim aktualnasumatSzerokosci As Integer = 20
        Dim marginesyBoczne As Integer = 20
        For itemSlowa = 0 To listaSlow.Count - 1
            Dim label1 As New Label
            With label1
                .AutoSize = True
                .Font = forntSzukanieslowa
                .BackColor = Color.White

                .Text = listaSlow(itemSlowa).ToString
                .Cursor = Cursors.Hand
            End With
            Dim text As String = listaSlow(itemSlowa).ToString
            Dim sizeText1 As Size = TextRenderer.MeasureText(text, forntSzukanieslowa)

            ' Wrap test with a 20-pixel right margin. Example: panel 400 wide, cursor at 350, word
            ' 60 wide gives 410 > 380, so the word starts row iloscKopiiWierszy+1 at x = 20, y =
            ' 20 + row height times that row. A first word wider than the panel also takes this
            ' branch, leaving row 0 empty.
            If aktualnasumatSzerokosci + sizeText1.Width > _panel.Width - 20 Then
                iloscKopiiWierszy = iloscKopiiWierszy + 1
                aktualnasumatSzerokosci = marginesyBoczne
                label1.Location = New Point(aktualnasumatSzerokosci, marginesyBoczne + (wysokoscWiersza * iloscKopiiWierszy))

                _panel.Controls.Add(label1)
                aktualnasumatSzerokosci = aktualnasumatSzerokosci + sizeText1.Width
                ' Shorter words are shown but can never become the target; length counts any
                ' attached punctuation.
                If label1.Text.Length >= 5 Then
                    listaslowDoLosowania.Add(label1.Text)
                End If

                ' Every label gets the same three handlers, so clicks and hovers on any word are
                ' handled by this instance.
                AddHandler label1.Click, AddressOf Label_falsz
                AddHandler label1.MouseEnter, AddressOf mouseEnterGlow
                AddHandler label1.MouseLeave, AddressOf mouseleaveGlow
            Else
                label1.Location = New Point(aktualnasumatSzerokosci, marginesyBoczne + (wysokoscWiersza * iloscKopiiWierszy))
                _panel.Controls.Add(label1)
                aktualnasumatSzerokosci = aktualnasumatSzerokosci + sizeText1.Width
                If label1.Text.Length >= 5 Then
                    listaslowDoLosowania.Add(label1.Text)
                End If

                AddHandler label1.Click, AddressOf Label_falsz
                AddHandler label1.MouseEnter, AddressOf mouseEnterGlow
                AddHandler label1.MouseLeave, AddressOf mouseleaveGlow
            End If
        Next
        ' An empty label placed one row below the last filled row, at the cursor's final x.
        Dim label3 As New Label
        With label3
            .AutoSize = True
            .Font = forntSzukanieslowa
            .BackColor = Color.White
            .Text = ""
            .Location = New Point(aktualnasumatSzerokosci, marginesyBoczne + (wysokoscWiersza * (iloscKopiiWierszy + 1)))
        End With
        _panel.Controls.Add(label3)
        ' Requires at least one word of five or more characters: with an empty list Next returns 0
        ' and indexing listaslowDoLosowania(0) throws.
        Dim losica As Integer = randomNum.Next(0, listaslowDoLosowania.Count)

        wybraneslowo = listaslowDoLosowania(losica)
        WybraneSlowoText.Text = wybraneslowo.ToString
    End Sub
    ''' <summary>
    ''' Click handler shared by all word labels. A hit turns the label green, adds points and
    ''' restarts the exercise on the host form; a miss turns it red and shifts the host's panel
    ''' left.
    ''' </summary>
    Sub Label_falsz(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Comparison is exact and case-sensitive, so a label whose text duplicates the target also
        ' counts as a hit.
        If DirectCast(sender, Label).Text = wybraneslowo.ToString Then
            DirectCast(sender, Label).BackColor = Color.LightGreen
            ' Lets the green background paint before the thread blocks for half a second, then
            ' processes input queued during the pause.
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            Application.DoEvents()
            ' Example: level 1 adds 0.3, level 3 adds 0.9.
            punkty += 0.3 * _lewel


            ' Host forms are checked in a fixed order and only the first one found open is
            ' restarted; if none is open, nothing restarts.
            If Application.OpenForms().OfType(Of Main_program.dzien2).Any Then
                dzien2.dzien2_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of Main_program.dzien7).Any Then
                dzien7.dzien7_zadanie8.restart()

            ElseIf Application.OpenForms().OfType(Of dzien9).Any Then
                dzien9.dzien9_zadanie8.restart()

            ElseIf Application.OpenForms().OfType(Of dzien12).Any Then
                dzien12.dzien12_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien14).Any Then
                dzien14.dzien14_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien16).Any Then
                dzien16.dzien16_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien18).Any Then
                dzien18.dzien18_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien20).Any Then
                dzien20.dzien20_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien22).Any Then
                dzien22.dzien22_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien24).Any Then
                dzien24.dzien24_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien26).Any Then
                dzien26.dzien26_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien28).Any Then
                dzien28.dzien28_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of dzien30).Any Then
                dzien30.dzien30_zadanie7.restart()

            ElseIf Application.OpenForms().OfType(Of Odnajdowanie_slowa_cwiczenie1).Any Then
                Odnajdowanie_slowa_cwiczenie1.restart()
            ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
                losowe_treningi.PracaZtekstem_szukanieSlow.restart()
            End If

        Else
            ' Tomato also marks the label, so the hover handlers leave it red.
            DirectCast(sender, Label).BackColor = Color.Tomato
            Dim location As New Point
            ' Same host order as for a hit. Location is a structure, so it is copied, changed and
            ' assigned back; each miss moves the panel 10 pixels further left and nothing here
            ' moves it back.
            If Application.OpenForms().OfType(Of Main_program.dzien2).Any Then
                location = dzien2.dzien2_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien2.dzien2_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of Main_program.dzien7).Any Then
                location = dzien7.dzien7_zadanie8.Panel2.Location
                location.X = location.X - 10
                dzien7.dzien7_zadanie8.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien9).Any Then
                location = dzien9.dzien9_zadanie8.Panel2.Location
                location.X = location.X - 10
                dzien9.dzien9_zadanie8.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien12).Any Then
                location = dzien12.dzien12_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien12.dzien12_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien14).Any Then
                location = dzien14.dzien14_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien14.dzien14_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien16).Any Then
                location = dzien16.dzien16_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien16.dzien16_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien18).Any Then
                location = dzien18.dzien18_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien18.dzien18_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien20).Any Then
                location = dzien20.dzien20_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien20.dzien20_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien22).Any Then
                location = dzien22.dzien22_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien22.dzien22_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien24).Any Then
                location = dzien24.dzien24_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien24.dzien24_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien26).Any Then
                location = dzien26.dzien26_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien26.dzien26_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien28).Any Then
                location = dzien28.dzien28_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien28.dzien28_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of dzien30).Any Then
                location = dzien30.dzien30_zadanie7.Panel2.Location
                location.X = location.X - 10
                dzien30.dzien30_zadanie7.Panel2.Location = location

            ElseIf Application.OpenForms().OfType(Of Odnajdowanie_slowa_cwiczenie1).Any Then
                location = Odnajdowanie_slowa_cwiczenie1.Panel5.Location
                location.X = location.X - 10
                Odnajdowanie_slowa_cwiczenie1.Panel5.Location = location
            ElseIf Application.OpenForms().OfType(Of losowe_treningi).Any Then
                location = losowe_treningi.PracaZtekstem_szukanieSlow.Panel2.Location
                location.X = location.X - 10
                losowe_treningi.PracaZtekstem_szukanieSlow.Panel2.Location = location

            End If


        End If

    End Sub
    Sub mouseEnterGlow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Labels already judged green or tomato keep their color while hovered; others get a
        ' random color, which needs listaKolorow to be non-empty, as kreatorStrony arranges by
        ' calling generujListekolorow first.
        If DirectCast(sender, Label).BackColor = Color.LightGreen Or DirectCast(sender, Label).BackColor = Color.Tomato Then

        Else
            DirectCast(sender, Label).BackColor = listaKolorow(randomNum.Next(0, listaKolorow.Count))

        End If
    End Sub
    Sub mouseleaveGlow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Restores white only on unjudged labels, so leaving a label never erases a green or red
        ' result.
        If DirectCast(sender, Label).BackColor = Color.LightGreen Or DirectCast(sender, Label).BackColor = Color.Tomato Then

        Else
            DirectCast(sender, Label).BackColor = Color.White

        End If
    End Sub
    ''' <summary>
    ''' Loads the text file, normalizes punctuation and control characters, and splits it on
    ''' asterisks into passages, keeping those longer than ten characters in listaTekstow.
    ''' </summary>
    Sub generujTekst()
        'podział tekstu na mniejsze części odbywa się pod kontrolą pojedynczych znaków
        listaTekstow.Clear()
        ' If the file is missing, tekst keeps whatever an earlier call loaded into the field.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath.ToString & "\data\pliki txt\tekst_sredni\" & "SzTe.txt") Then
            tekst = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath.ToString & "\data\pliki txt\tekst_sredni\" & "SzTe.txt", System.Text.Encoding.Default)
        End If
        ' On a missing or empty text, listaTekstow stays empty after the message, and a later
        ' WybierzIpodzielTekst call has no passage to pick.
        If tekst Is Nothing OrElse tekst.Length = 0 Then
            MsgBox("Wystąpił bląd z twoją książką.")
            Exit Sub
        End If
        ' Each pair removes a space in front of a spaced-out mark and then puts a space after
        ' every mark, so text like "a.b" later splits into "a." and "b".
        tekst = Replace(tekst, " . ", ". ")
        tekst = Replace(tekst, ".", ". ")
        tekst = Replace(tekst, " : ", ": ")
        tekst = Replace(tekst, ":", ": ")
        tekst = Replace(tekst, " ! ", "! ")
        tekst = Replace(tekst, "!", "! ")
        tekst = Replace(tekst, " ? ", "? ")
        tekst = Replace(tekst, "?", "? ")
        tekst = Replace(tekst, " , ", ", ")
        tekst = Replace(tekst, ",", ", ")
        ' Control characters become space-separated markers that later split off as words of their
        ' own. Because line feeds are replaced and carriage returns removed first, a CR LF break
        ' becomes " n/ ", and the vbCrLf and vbNewLine replacements find nothing left to match.
        tekst = Replace(tekst, vbLf, " n/ ")
        tekst = Replace(tekst, vbBack, " b/ ")
        tekst = Replace(tekst, vbCr, "")
        tekst = Replace(tekst, vbCrLf, " c/ ")
        tekst = Replace(tekst, vbFormFeed, " f/ ")
        tekst = Replace(tekst, vbNewLine, " l/ ")
        tekst = Replace(tekst, vbNullChar, " k/ ")
        tekst = Replace(tekst, ControlChars.Quote, " q/ ")
        tekst = Replace(tekst, ControlChars.Tab, " t/ ")
        tekst = Replace(tekst, ControlChars.VerticalTab, " v/ ")
        ' Each Replace is a single left-to-right pass, so four spaces still leave two. The empty
        ' words this produces are skipped by WybierzIpodzielTekst.
        tekst = Replace(tekst, "  ", " ")
        tekst = Replace(tekst, "   ", " ")

        ' Asterisks in the file separate the passages.
        Dim stringList As String() = tekst.Split(New Char() {"*"c})
        Dim aktualnyTekst As String = ""

        For i As Integer = 0 To stringList.Length - 1
            ' Pieces of ten characters or fewer are dropped, including empty pieces between
            ' adjacent asterisks.
            If stringList(i).Length > 10 Then
                listaTekstow.Add(stringList(i))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Picks one passage at random and fills listaSlow with its leading words. generujTekst must
    ''' have filled listaTekstow first, or the indexing below throws.
    ''' </summary>
    Sub WybierzIpodzielTekst(ByVal lewel As Integer)
        _lewel = lewel
        ' Word budget grows by 25 per level: level 1 gives 50, level 3 gives 100.
        Dim iloscSlow As Integer = 50 + ((lewel - 1) * 25)

        listaSlow.Clear()

        Dim random As Integer = randomNum.Next(0, listaTekstow.Count)
        If listaTekstow(random).Length = 0 Then
            MsgBox("Wystąpił bląd")
            Exit Sub
        End If
        Dim tekst As String = listaTekstow(random)
        Dim stringList As String() = tekst.Split(New Char() {" "c})

        ' Caps the budget at the passage's token count so the loop below stays in range.
        If iloscSlow >= stringList.Length Then
            iloscSlow = stringList.Length
        End If
        Dim aktualnyTekst As String = ""
        Dim slowa As Integer = 0
        For i As Integer = 0 To iloscSlow - 1
            ' Empty tokens from repeated spaces use up the budget but are not added, so listaSlow
            ' can hold fewer words than the budget.
            If stringList(i).Length = 0 Then

            Else
                listaSlow.Add(stringList(i))
            End If
        Next

    End Sub
   
End Class
