' Loads a text file, splits it into passages and builds a game on a panel: every word becomes a
' clickable label, and the player must click each word that contains a randomly chosen two-letter
' fragment. Calls must run in order: generujTekst fills listaTekstow, WybierzIpodzielTekst picks a
' passage and fills listaSlow, and kreatorStrony builds the labels, sets przed and counts the
' target words. The click handlers change punkty by the level divided by the number of targets
' still left. checker then reports the remaining count to whichever host form it finds open first,
' and restarts that form when the count reaches zero.
Imports System.IO
Imports System.Text
Imports System.Drawing

Public Class PzT_wyszukiwanieprzedrostkow_Class

    Public listaLabeli As New List(Of List(Of Label))

    Public listaTekstow As New List(Of String)

    Dim tekst As String
    Dim randomNum As New Random

    Public listaSlow As New List(Of String)
    Dim listaslowDoLosowania As New List(Of String)
    Dim wybraneslowo As String

    ''' <summary>
    ''' Score shared across rounds; none of the methods here reset it.
    ''' </summary>
    Public punkty As Double = 0

    ''' <summary>
    ''' Hover colours, all with alpha 70 so they are semi-transparent. kreatorStrony rebuilds this
    ''' list each round.
    ''' </summary>
    Private listaKolorow As New List(Of Color)


    ''' <summary>
    ''' Targets not yet clicked: kreatorStrony increments it while building labels and Label_prawda
    ''' decrements it. It is also the divisor in both scoring handlers.
    ''' </summary>
    Dim iloscSlowZprzedrostkiem As Integer = 0

    Public forntSzukanieslowa As New Font("Arial", 12.25, FontStyle.Bold)

    ''' <summary>
    ''' Appends twelve colours without clearing first, so a caller must Clear the list beforehand to
    ''' avoid duplicates, as kreatorStrony does.
    ''' </summary>
    Public Sub generujListekolorow()
        listaKolorow.Add(Color.FromArgb(70, 148, 110, 26))
        listaKolorow.Add(Color.FromArgb(70, 164, 164, 4))
        listaKolorow.Add(Color.FromArgb(70, 144, 27, 82))
        listaKolorow.Add(Color.FromArgb(70, 145, 72, 40))
        listaKolorow.Add(Color.FromArgb(70, 11, 118, 234))
        listaKolorow.Add(Color.FromArgb(70, 212, 85, 138))
        listaKolorow.Add(Color.FromArgb(70, 116, 66, 189))
        listaKolorow.Add(Color.FromArgb(70, 255, 146, 1))
        listaKolorow.Add(Color.FromArgb(70, 70, 64, 250))
        listaKolorow.Add(Color.FromArgb(70, 0, 204, 255))
        listaKolorow.Add(Color.FromArgb(70, 108, 151, 202))
        listaKolorow.Add(Color.FromArgb(70, 32, 117, 158))


    End Sub


    Private wysokoscPanelu As Integer = 0


    Public iloscWierszy As Integer = 0

    Public _TableLayoutPanel As New TableLayoutPanel

    Public Sub generujTekst()
        listaTekstow.Clear()
        ' If the file is missing, tekst keeps whatever value it already had, so the error message
        ' appears only if nothing was ever loaded.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt") = True Then
            tekst = IO.File.ReadAllText(My.Application.Info.DirectoryPath + "\data\pliki txt\tekst_sredni\SzTe.txt", System.Text.Encoding.Default)
        End If
        If String.IsNullOrEmpty(tekst) Then
            MsgBox("Wystąpił bląd z twoją książką.")
        Else
            Dim wyc As Integer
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

            ' Control characters become space-padded marker tokens so that they split off as
            ' separate words, and carriage returns are removed.
            tekst = Replace(tekst, Chr(10), " n/ ")
            tekst = Replace(tekst, Chr(8), " b/ ")
            tekst = Replace(tekst, Chr(13), "")

            tekst = Replace(tekst, vbCrLf, " c/ ")
            tekst = Replace(tekst, Chr(12), " f/ ")

            tekst = Replace(tekst, vbNewLine, " l/ ")
            tekst = Replace(tekst, Chr(0), " k/ ")
            tekst = Replace(tekst, Chr(34), " q/ ")
            tekst = Replace(tekst, Chr(9), " t/ ")

            tekst = Replace(tekst, Chr(11), " v/ ")
            ' Replace makes a single pass, so longer runs of spaces can survive. Split(" ") then
            ' produces empty tokens, which WybierzIpodzielTekst skips.
            tekst = Replace(tekst, "  ", " ")


            tekst = Replace(tekst, "   ", " ")

            Dim numerLlinii As String = ""

            ' Passages are separated by "*", and only passages longer than 10 characters are kept.
            Dim linie As String() = tekst.Split("*")

            For ls As Integer = 0 To linie.Length - 1

                If linie(ls).Length > 10 Then
                    listaTekstow.Add(linie(ls))

                End If
            Next

        End If
    End Sub
    Dim lewel_glowny As Integer
    Public przed As String

    ''' <summary>
    ''' Word budget is 50 + (lewel - 1) * 25, so level 3 gives 100 words. The budget is capped at
    ''' the passage's token count, and empty tokens are skipped, so listaSlow may end up shorter.
    ''' listaTekstow must not be empty: Next(0, 0) returns 0 and indexing an empty list throws.
    ''' </summary>
    Public Sub WybierzIpodzielTekst(ByVal lewel As Integer)
        lewel_glowny = lewel
        Dim dlu As Integer = 50 + (lewel - 1) * 25

        listaSlow.Clear()
        Dim wyloswanieLiczby As Integer = randomNum.Next(0, listaTekstow.Count)
        If listaTekstow(wyloswanieLiczby).Length = 0 Then
            MsgBox("Wystąpił bląd")
        Else
            Dim tabela As String() = listaTekstow(wyloswanieLiczby).Split(" ")

            If dlu >= tabela.Length Then
                dlu = tabela.Length
            End If


            Dim bufor As String = ""


            For i As Integer = 0 To dlu - 1
                If tabela(i).Length <> 0 Then
                    listaSlow.Add(tabela(i))

                End If

            Next

        End If

    End Sub

    Dim iloscSlow As Integer = 0

    Public Sub kreatorStrony(ByRef _panel As Panel, ByRef WybraneSlowoText As Label, ByRef labelilosci As Label)

        listaslowDoLosowania.Clear()
        iloscSlowZprzedrostkiem = 0

        listaKolorow.Clear()

        generujListekolorow()

        listaLabeli.Clear()
        ' The controls are snapshotted with ToArray because disposing a control removes it from
        ' _panel.Controls while the loop runs. The old labels are disposed before the new ones are
        ' built.
        For Each staraKontrolka As Control In _panel.Controls.Cast(Of Control)().ToArray()
            staraKontrolka.Dispose()
        Next
        _panel.Controls.Clear()
        wysokoscPanelu = _panel.Height

        ' For example, a panel 300 px high gives floor(300 / 23) = 13.
        iloscWierszy = Math.Floor(wysokoscPanelu / 23)

        Dim strrr As String = "B"
        Dim wielkosclabel As Size = TextRenderer.MeasureText(strrr, forntSzukanieslowa)

        ' Row spacing is the measured height of "B" in the game font plus 4 px.
        Dim odlegloscpomiedzy As Integer = wielkosclabel.Height + 4
        Dim gora As Integer = 0
        Dim iloscIlzm As Integer = 0



        For i As Integer = 0 To listaSlow.Count - 1
            ' Only words of 5 or more characters can supply the fragment. Labels are still created
            ' for all words, and every word is tested against the fragment.
            If listaSlow(i).Length >= 5 Then
                listaslowDoLosowania.Add(listaSlow(i))

            End If
        Next

        ' With no candidates, no labels are built and the target count stays 0.
        If listaslowDoLosowania.Count = 0 Then
            WybraneSlowoText.Text = ""
            labelilosci.Text = "0"
            przed = ""
            Exit Sub
        End If

        Dim wspolny As Boolean = listaslowDoLosowania.Any(Function(w) Enumerable.Range(0, w.Length - 2).Any(Function(p) listaslowDoLosowania.Where(Function(v) v.ToLower().Contains(w.Substring(p, 2).ToLower())).Count() >= 2))

        Dim procent As String = ""
        ' The loop ends once the chosen fragment occurs in at least two candidate words, or in one
        ' when no two candidate words share a fragment.
        Do

            Dim iloscsxx As Integer = 0
            Dim slowo As String = listaslowDoLosowania(randomNum.Next(0, listaslowDoLosowania.Count)).ToString()
            procent = slowo.Substring(randomNum.Next(0, slowo.Length - 2), 2).ToLower()

            For i As Integer = 0 To listaslowDoLosowania.Count - 1
                If (listaslowDoLosowania(i).ToLower().Contains(procent) = True) Then


                    iloscsxx += 1


                End If
            Next
            ' iloscsxx counts only the 5+ letter candidates. The target count shown later also
            ' includes shorter words that contain the fragment, so it can be larger.
            If iloscsxx >= 2 OrElse Not wspolny Then
                WybraneSlowoText.Text = procent.ToLower().ToString()
                Exit Do
            End If

        Loop


        przed = procent.ToLower().ToString()

        ' bok is the row index and dlu is the x position, starting after a 20 px left margin.
        Dim bok As Integer = 0
        Dim dlu As Integer = 20
        For i As Integer = 0 To listaSlow.Count - 1
            Dim lab As New Label
            With lab
                .AutoSize = True
                .Font = forntSzukanieslowa
                .BackColor = Color.White
                .Text = listaSlow(i).ToString()
                .Cursor = Cursors.Hand
            End With

            Dim dl = listaSlow(i).ToString()
            Dim wielkosclabelx As Size = TextRenderer.MeasureText(dl, forntSzukanieslowa)

            ' The label wraps when it would pass the panel width minus 20. For example, with a
            ' width of 400, dlu of 350 and a word 60 px wide, 410 > 380, so a new row starts at x
            ' = 20. A word wider than the panel on the very first placement leaves row 0 empty.
            If (dlu + wielkosclabelx.Width > _panel.Width - 20) Then
                bok += 1
                dlu = 20
                lab.Location = New Point(dlu, 20 + odlegloscpomiedzy * bok)
                _panel.Controls.Add(lab)
                dlu += wielkosclabelx.Width


                ' The match is a case-insensitive substring test on the label text, so punctuation
                ' does not matter: "kotek," still matches "ot". Matching labels are counted and
                ' wired to Label_prawda, and all others to Label_falsz.
                If (lab.Text.ToLower().Contains(procent) = True) Then
                    lab.BackColor = Color.White
                    iloscSlowZprzedrostkiem += 1
                    AddHandler lab.Click, AddressOf Label_prawda
                Else
                    AddHandler lab.Click, AddressOf Label_falsz
                End If
                AddHandler lab.MouseEnter, AddressOf mouseEnterGlow
                AddHandler lab.MouseLeave, AddressOf mouseleaveGlow

            Else

                lab.Location = New Point(dlu, 20 + odlegloscpomiedzy * bok)
                _panel.Controls.Add(lab)
                dlu += wielkosclabelx.Width
                If (lab.Text.ToLower().Contains(procent) = True) Then
                    lab.BackColor = Color.White
                    iloscSlowZprzedrostkiem += 1
                    AddHandler lab.Click, AddressOf Label_prawda
                Else
                    AddHandler lab.Click, AddressOf Label_falsz
                End If


                AddHandler lab.MouseEnter, AddressOf mouseEnterGlow
                AddHandler lab.MouseLeave, AddressOf mouseleaveGlow

            End If


        Next
        ' An empty label with no handlers is placed one row below the last word row.
        Dim labellll As New Label
        With labellll
            .AutoSize = True
            .Font = forntSzukanieslowa
            .BackColor = Color.White
            .Text = ""
            .Location = New Point(dlu, 20 + odlegloscpomiedzy * (bok + 1))
            _panel.Controls.Add(labellll)
        End With
        labelilosci.Text = iloscSlowZprzedrostkiem.ToString()


    End Sub

    ''' <summary>
    ''' Labels already marked green (correct) or tomato (wrong) keep their colour. Any other label
    ''' gets a random hover colour, and mouseleaveGlow restores white.
    ''' </summary>
    Public Sub mouseEnterGlow(sender As Object, ByVal e As EventArgs)

        If (CType(sender, Label).BackColor = Color.LightGreen Or CType(sender, Label).BackColor = Color.Tomato) <> True Then
            CType(sender, Label).BackColor = listaKolorow(randomNum.Next(0, listaKolorow.Count))

        End If
    End Sub

    Public Sub mouseleaveGlow(sender As Object, ByVal e As EventArgs)
        If (CType(sender, Label).BackColor = Color.LightGreen Or CType(sender, Label).BackColor = Color.Tomato) <> True Then

            CType(sender, Label).BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Adds the level divided by the targets remaining before the decrement, so later finds are
    ''' worth more. At level 2 with 4 targets the total is 0.5 + 0.667 + 1 + 2 ≈ 4.17. Disabling the
    ''' label stops it from scoring twice.
    ''' </summary>
    Public Sub Label_prawda(sender As Object, ByVal e As EventArgs)

        CType(sender, Label).BackColor = Color.LightGreen
        CType(sender, Label).Enabled = False
        punkty += (lewel_glowny / iloscSlowZprzedrostkiem)
        iloscSlowZprzedrostkiem -= 1
        checker()
    End Sub

    ''' <summary>
    ''' The penalty is the level divided by the remaining targets, and it is applied only if the
    ''' score stays above zero. With punkty 0.5, level 2 and 4 left, the result would be 0, so
    ''' nothing changes. The label stays enabled, so every repeated click is penalised again. After
    ''' all targets are found the divisor is 0, the double division gives Infinity, and the test
    ''' fails.
    ''' </summary>
    Public Sub Label_falsz(sender As Object, ByVal e As EventArgs)

        CType(sender, Label).BackColor = Color.Tomato
        If punkty - (lewel_glowny / iloscSlowZprzedrostkiem) > 0 Then
            punkty -= (lewel_glowny / iloscSlowZprzedrostkiem)
        End If

    End Sub

    ''' <summary>
    ''' Only the first open form type in this chain is updated, through its default instance. Its
    ''' Label1 shows the remaining count, and restart is called when the count reaches zero.
    ''' </summary>
    Private Sub checker()

        If Application.OpenForms.OfType(Of PzT_wyszukiwanieprzedrostkow).Any Then
            PzT_wyszukiwanieprzedrostkow.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                PzT_wyszukiwanieprzedrostkow.restart()
            End If


        ElseIf Application.OpenForms.OfType(Of dzien3).Any Then
            dzien3.dzien3_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien3.dzien3_zadanie7.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of dzien6).Any Then
            dzien6.dzien6_zadanie8.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien6.dzien6_zadanie8.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of dzien8).Any Then
            dzien8.dzien8_zadanie8.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien8.dzien8_zadanie8.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of dzien10).Any Then
            dzien10.dzien10_zadanie8.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien10.dzien10_zadanie8.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of dzien11).Any Then
            dzien11.dzien11_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien11.dzien11_zadanie7.restart()
            End If


        ElseIf Application.OpenForms.OfType(Of dzien13).Any Then
            dzien13.dzien13_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien13.dzien13_zadanie7.restart()
            End If


        ElseIf Application.OpenForms.OfType(Of dzien15).Any Then
            dzien15.dzien15_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien15.dzien15_zadanie7.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of dzien17).Any Then
            dzien17.dzien17_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien17.dzien17_zadanie7.restart()
            End If


        ElseIf Application.OpenForms.OfType(Of dzien19).Any Then
            dzien19.dzien19_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien19.dzien19_zadanie7.restart()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien21).Any Then
            dzien21.dzien21_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien21.dzien21_zadanie7.restart()
            End If
        ElseIf Application.OpenForms.OfType(Of dzien23).Any Then
            dzien23.dzien23_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien23.dzien23_zadanie7.restart()
            End If


        ElseIf Application.OpenForms.OfType(Of dzien25).Any Then
            dzien25.dzien25_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien25.dzien25_zadanie7.restart()
            End If


        ElseIf Application.OpenForms.OfType(Of dzien27).Any Then
            dzien27.dzien27_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien27.dzien27_zadanie7.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of dzien29).Any Then
            dzien29.dzien29_zadanie7.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                dzien29.dzien29_zadanie7.restart()
            End If

        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.Label1.Text = iloscSlowZprzedrostkiem.ToString().ToLower()
            If iloscSlowZprzedrostkiem = 0 Then
                losowe_treningi.PracaZtekstem_szukaniePrzedrostkow.restart()
            End If

        End If

    End Sub


End Class
