' Shows a user's history of results from the Techniki_pamieciowe_cwiczenie10 table and lets the
' user edit the 52 names tied to the card images. On load, it reads date, points and level rows
' for the current user into three parallel lists. It then plots points and levels over time on two
' line charts. It fills 52 picture boxes with images from Zasoby and 52 text boxes with the names
' held by KartyPamieciowaGra_forma. The save button writes every text box back through
' Szybkosc_czytania_class, asks the game form to refresh its names and closes, and closing hands
' focus back to that form.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class info_KartyPamieciowaGra

    ''' <summary>
    ''' Points per result row. Index i here, in zapamietywanie_liczb_Daty and in
    ''' zapamietywanie_liczb_poziomy describes the same row, so the three lists must be filled
    ''' together and kept the same length.
    ''' </summary>
    Dim zapamietywanie_liczb_punkty As New List(Of Int32)
    ''' <summary>
    ''' Dates of the rows, in ascending order because the load query sorts by Data. Both chart
    ''' methods rely on index 0 being the earliest date.
    ''' </summary>
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim data_najwiekszaZBazy As DateTime
    ''' <summary>
    ''' Source of the card images. Its listaKart_* lists are read only after Generujkarty has run in
    ''' the load handler, and each must hold at least 13 images (indexes 0 to 12).
    ''' </summary>
    Dim zasoby As New Zasoby
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    ''' <summary>
    ''' Level per result row, read by generujWykres2. It must be at least as long as the date list,
    ''' or that chart loop goes out of range.
    ''' </summary>
    Dim zapamietywanie_liczb_poziomy As New List(Of Int32)

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' Re-enabled only on this save path; the FormClosed handler below only gives the game form
        ' focus.
        KartyPamieciowaGra_forma.Enabled = True

        ' Each call passes a group string, a card key from S_As to S_K and the typed text. Each
        ' text box must match the one the load handler fills from the same index, e.g. S_8 is
        ' index 7 and lives in TextBox13 in both places, otherwise names land on the wrong card.
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_As", TextBox1.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_2", TextBox2.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_3", TextBox3.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_4", TextBox4.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_5", TextBox5.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_6", TextBox6.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_7", TextBox7.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_8", TextBox13.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_9", TextBox12.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_10", TextBox11.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_J", TextBox10.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_Q", TextBox9.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_serca", "S_K", TextBox8.Text)

        ' Same pattern for karty_dzwonki, whose boxes run from TextBox26 for S_As down to
        ' TextBox14 for S_K.
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_As", TextBox26.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_2", TextBox25.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_3", TextBox24.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_4", TextBox23.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_5", TextBox22.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_6", TextBox21.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_7", TextBox20.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_8", TextBox19.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_9", TextBox18.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_10", TextBox17.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_J", TextBox16.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_Q", TextBox15.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_dzwonki", "S_K", TextBox14.Text)

        ' karty_zyro uses TextBox39 for S_As down to TextBox27 for S_K.
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_As", TextBox39.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_2", TextBox38.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_3", TextBox37.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_4", TextBox36.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_5", TextBox35.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_6", TextBox34.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_7", TextBox33.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_8", TextBox32.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_9", TextBox31.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_10", TextBox30.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_J", TextBox29.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_Q", TextBox28.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_zyro", "S_K", TextBox27.Text)

        ' karty_wino uses TextBox52 for S_As down to TextBox40 for S_K.
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_As", TextBox52.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_2", TextBox51.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_3", TextBox50.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_4", TextBox49.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_5", TextBox48.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_6", TextBox47.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_7", TextBox46.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_8", TextBox45.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_9", TextBox44.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_10", TextBox43.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_J", TextBox42.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_Q", TextBox41.Text)
        Szybkosc_czytania_class.aktualizacjaKart("karty_wino", "S_K", TextBox40.Text)

        ' Called only after all 52 updates, so the game form refreshes once with every edit
        ' already passed on. Me.Close then raises FormClosed, which returns focus to that form.
        KartyPamieciowaGra_forma.aktualizujNazwyKard()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Draws the level of each result over time on Chart2.
    ''' </summary>
    Private Sub generujWykres2()

        ' With no history rows the chart is left as it is. The guard also keeps
        ' zapamietywanie_liczb_Daty(0) below from throwing on an empty list.
        If zapamietywanie_liczb_Daty.Count > 0 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            ' Cleared before adding, so only points from the current lists are shown.
            Chart2.Series(0).Points.Clear()
            Chart2.Series(0).Name = "yt"
            Chart2.Series(0).BorderWidth = 2
            Chart2.Series(0).IsValueShownAsLabel = True
            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            ' The axis starts at midnight of the earliest date. A first row stamped 14:30 that day
            ' has an OLE date fraction of about 0.604, so it sits just right of the axis start
            ' rather than on or before it.
            Chart2.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate
            Chart2.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            ' Walks backwards, adding the newest row first; with three rows the order is index 2,
            ' 1, 0. X values are DateTime, so the chart positions each point by its date.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty(i), zapamietywanie_liczb_poziomy(i))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Order matters here: history lists, then charts, then card images, then names.
    ''' </summary>
    Private Sub Informacja_ZapamietywanieLiczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The three lists passed here are what the chart methods read straight after, so they must
        ' come back index-aligned and in Data order. The current user id from Forma_podstawowa is
        ' concatenated into the query text.
        Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from Techniki_pamieciowe_cwiczenie10 WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)


        ' Points chart first, then the levels chart; both read the same date list.
        generujWykres()
        generujWykres2()

        ' Must run before the picture boxes below read listaKart_serca, listaKart_dzwonki,
        ' listaKart_wino and listaKart_zyro.
        zasoby.Generujkarty()

        ' Picture box numbering does not follow card order: index 5 goes to PictureBox10 and index
        ' 9 to PictureBox6. Keep each index-to-control pairing in step with the layout when moving
        ' controls.
        PictureBox1.Image = zasoby.listaKart_serca(0)
        PictureBox2.Image = zasoby.listaKart_serca(1)
        PictureBox3.Image = zasoby.listaKart_serca(2)
        PictureBox4.Image = zasoby.listaKart_serca(3)
        PictureBox5.Image = zasoby.listaKart_serca(4)
        PictureBox10.Image = zasoby.listaKart_serca(5)
        PictureBox9.Image = zasoby.listaKart_serca(6)
        PictureBox8.Image = zasoby.listaKart_serca(7)
        PictureBox7.Image = zasoby.listaKart_serca(8)
        PictureBox6.Image = zasoby.listaKart_serca(9)
        PictureBox13.Image = zasoby.listaKart_serca(10)
        PictureBox12.Image = zasoby.listaKart_serca(11)
        PictureBox11.Image = zasoby.listaKart_serca(12)

        PictureBox26.Image = zasoby.listaKart_dzwonki(0)
        PictureBox25.Image = zasoby.listaKart_dzwonki(1)
        PictureBox24.Image = zasoby.listaKart_dzwonki(2)
        PictureBox23.Image = zasoby.listaKart_dzwonki(3)
        PictureBox22.Image = zasoby.listaKart_dzwonki(4)
        PictureBox21.Image = zasoby.listaKart_dzwonki(5)
        PictureBox20.Image = zasoby.listaKart_dzwonki(6)
        PictureBox19.Image = zasoby.listaKart_dzwonki(7)
        PictureBox18.Image = zasoby.listaKart_dzwonki(8)
        PictureBox17.Image = zasoby.listaKart_dzwonki(9)
        PictureBox16.Image = zasoby.listaKart_dzwonki(10)
        PictureBox15.Image = zasoby.listaKart_dzwonki(11)
        PictureBox14.Image = zasoby.listaKart_dzwonki(12)

        PictureBox52.Image = zasoby.listaKart_wino(0)
        PictureBox51.Image = zasoby.listaKart_wino(1)
        PictureBox50.Image = zasoby.listaKart_wino(2)
        PictureBox49.Image = zasoby.listaKart_wino(3)
        PictureBox48.Image = zasoby.listaKart_wino(4)
        PictureBox47.Image = zasoby.listaKart_wino(5)
        PictureBox46.Image = zasoby.listaKart_wino(6)
        PictureBox45.Image = zasoby.listaKart_wino(7)
        PictureBox44.Image = zasoby.listaKart_wino(8)
        PictureBox43.Image = zasoby.listaKart_wino(9)
        PictureBox42.Image = zasoby.listaKart_wino(10)
        PictureBox41.Image = zasoby.listaKart_wino(11)
        PictureBox40.Image = zasoby.listaKart_wino(12)

        PictureBox39.Image = zasoby.listaKart_zyro(0)
        PictureBox38.Image = zasoby.listaKart_zyro(1)
        PictureBox37.Image = zasoby.listaKart_zyro(2)
        PictureBox36.Image = zasoby.listaKart_zyro(3)
        PictureBox35.Image = zasoby.listaKart_zyro(4)
        PictureBox34.Image = zasoby.listaKart_zyro(5)
        PictureBox33.Image = zasoby.listaKart_zyro(6)
        PictureBox32.Image = zasoby.listaKart_zyro(7)
        PictureBox31.Image = zasoby.listaKart_zyro(8)
        PictureBox30.Image = zasoby.listaKart_zyro(9)
        PictureBox29.Image = zasoby.listaKart_zyro(10)
        PictureBox28.Image = zasoby.listaKart_zyro(11)
        PictureBox27.Image = zasoby.listaKart_zyro(12)

        ' ToString is called on every stored name, so entries 0 to 12 of each name list on the
        ' game form must exist and be non-Nothing, or loading throws. These box-to-index pairs
        ' mirror Button1_Click exactly.
        TextBox1.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(0).ToString()
        TextBox2.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(1).ToString()
        TextBox3.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(2).ToString()
        TextBox4.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(3).ToString()
        TextBox5.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(4).ToString()
        TextBox6.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(5).ToString()
        TextBox7.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(6).ToString()
        TextBox13.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(7).ToString()
        TextBox12.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(8).ToString()
        TextBox11.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(9).ToString()
        TextBox10.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(10).ToString()
        TextBox9.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(11).ToString()
        TextBox8.Text = KartyPamieciowaGra_forma.Karty_Serca_Nazwy(12).ToString()

        TextBox26.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(0).ToString()
        TextBox25.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(1).ToString()
        TextBox24.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(2).ToString()
        TextBox23.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(3).ToString()
        TextBox22.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(4).ToString()
        TextBox21.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(5).ToString()
        TextBox20.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(6).ToString()
        TextBox19.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(7).ToString()
        TextBox18.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(8).ToString()
        TextBox17.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(9).ToString()
        TextBox16.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(10).ToString()
        TextBox15.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(11).ToString()
        TextBox14.Text = KartyPamieciowaGra_forma.Karty_dzwonki_Nazwy(12).ToString()

        ' Without a mode argument, My.Computer.Audio.Play plays in the background, so filling the
        ' remaining boxes is not held up by the sound.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-sampleuser-7422_hifi.wav")
        TextBox39.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(0).ToString()
        TextBox38.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(1).ToString()
        TextBox37.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(2).ToString()
        TextBox36.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(3).ToString()
        TextBox35.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(4).ToString()
        TextBox34.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(5).ToString()
        TextBox33.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(6).ToString()
        TextBox32.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(7).ToString()
        TextBox31.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(8).ToString()
        TextBox30.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(9).ToString()
        TextBox29.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(10).ToString()
        TextBox28.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(11).ToString()
        TextBox27.Text = KartyPamieciowaGra_forma.Karty_zyro_Nazwy(12).ToString()

        TextBox52.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(0).ToString()
        TextBox51.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(1).ToString()
        TextBox50.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(2).ToString()
        TextBox49.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(3).ToString()
        TextBox48.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(4).ToString()
        TextBox47.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(5).ToString()
        TextBox46.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(6).ToString()
        TextBox45.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(7).ToString()
        TextBox44.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(8).ToString()
        TextBox43.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(9).ToString()
        TextBox42.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(10).ToString()
        TextBox41.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(11).ToString()
        TextBox40.Text = KartyPamieciowaGra_forma.Karty_Wino_Nazwy(12).ToString()
    End Sub

    ''' <summary>
    ''' Draws the points of each result over time on Chart1.
    ''' </summary>
    Private Sub generujWykres()
        ' Same guard and chart setup as generujWykres2, but the Y values come from the points list
        ' instead of the levels list.
        If zapamietywanie_liczb_Daty.Count > 0 Then


            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series(0).Points.Clear()
            Chart1.Series(0).Name = "yt"
            Chart1.Series(0).BorderWidth = 2
            Chart1.Series(0).IsValueShownAsLabel = True
            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Chart1.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate
            Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            ' Backwards from the newest row, as in generujWykres2. zapamietywanie_liczb_punkty
            ' must be at least as long as the date list.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty(i), zapamietywanie_liczb_punkty(i))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Opens the help page inside the main form instead of as a separate window.
    ''' </summary>
    Private Sub PictureBox53_Click(sender As Object, e As EventArgs) Handles PictureBox53.Click

        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://speedreading.example/trening-pamieci-cwiczenie-10/")
        ' TopLevel must be False before the form is added to another form's Controls, since
        ' WinForms rejects a top-level form as a child control.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        ' Raised above the other controls already inside Forma_podstawowa so the help page is
        ' visible.
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the same help page as PictureBox53_Click, in the same way.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://speedreading.example/trening-pamieci-cwiczenie-10/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Runs however the form closes, including after Button1_Click. It only moves focus and does
    ''' not change the game form's Enabled state.
    ''' </summary>
    Private Sub info_KartyPamieciowaGra_forma_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        KartyPamieciowaGra_forma.Focus()
    End Sub
End Class
