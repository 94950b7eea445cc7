' A form that shows the current user's history for a number-memorising exercise. On load,
' Podlaczenie_info fills three parallel lists with date, points and level, and generujWykres plots
' points against date in Chart1. The load handler then calls generujWykres2, copies the 100
' entries of Zapamietywanie_liczb.cyfry_slowa into a grid of text boxes and plays a sound. Closing
' the form returns focus to the Zapamietywanie_liczb form. The help picture and the link label
' both embed the Pomoc_strona form inside Forma_podstawowa, pointed at the same help page.
Partial Public Class Info_Zapamietywanie_Liczb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parallel lists: index i in each of the three lists belongs to the same database row, so
    ''' generujWykres pairs Daty(i) with punkty(i).
    ''' </summary>
    Private zapamietywanie_liczb_punkty As List(Of Integer)
    ''' <summary>
    ''' generujWykres reads Count on this list, so it relies on the query call in the load handler
    ''' having set it.
    ''' </summary>
    Private zapamietywanie_liczb_Daty As List(Of Date)
    Private zapamietywanie_liczb_poziomy As List(Of Integer)

    Private Sub Info_Zapamietywanie_Liczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list arguments follow the selected column order (Data, Punkty, Poziom), restricted
        ' to Forma_podstawowa.id_uzytkownika. ORDER BY Data puts the earliest row at index 0,
        ' which generujWykres uses as the X axis minimum.
        Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from dzialania_matematyczne_cwiczenie8 WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)

        ' Must run after the query above, because it reads the lists the query filled.
        generujWykres()

        generujWykres2()
        ' Indices 0–9 fill TextBox1–TextBox10 in ascending order. From index 10 on, each block of
        ' ten fills its boxes in descending order: box number = 10*(k\10) + 10 - (k Mod 10). For
        ' example, k = 57 gives 50 + 10 - 7 = 53, which is TextBox53. Reading index 99 requires
        ' cyfry_slowa to hold at least 100 entries. RTrim strips trailing spaces from each entry's
        ' text.
        TextBox1.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(0).ToString())
        TextBox2.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(1).ToString())
        TextBox3.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(2).ToString())
        TextBox4.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(3).ToString())
        TextBox5.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(4).ToString())
        TextBox6.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(5).ToString())
        TextBox7.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(6).ToString())
        TextBox8.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(7).ToString())
        TextBox9.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(8).ToString())
        TextBox10.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(9).ToString())
        TextBox20.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(10).ToString())
        TextBox19.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(11).ToString())
        TextBox18.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(12).ToString())
        TextBox17.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(13).ToString())
        TextBox16.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(14).ToString())
        TextBox15.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(15).ToString())
        TextBox14.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(16).ToString())
        TextBox13.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(17).ToString())
        TextBox12.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(18).ToString())
        TextBox11.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(19).ToString())
        TextBox30.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(20).ToString())
        TextBox29.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(21).ToString())
        TextBox28.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(22).ToString())
        TextBox27.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(23).ToString())
        TextBox26.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(24).ToString())
        TextBox25.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(25).ToString())
        TextBox24.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(26).ToString())
        TextBox23.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(27).ToString())
        TextBox22.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(28).ToString())
        TextBox21.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(29).ToString())
        TextBox40.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(30).ToString())
        TextBox39.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(31).ToString())
        TextBox38.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(32).ToString())
        TextBox37.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(33).ToString())
        TextBox36.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(34).ToString())
        TextBox35.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(35).ToString())
        TextBox34.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(36).ToString())
        TextBox33.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(37).ToString())
        TextBox32.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(38).ToString())
        TextBox31.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(39).ToString())
        TextBox50.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(40).ToString())
        TextBox49.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(41).ToString())
        TextBox48.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(42).ToString())
        TextBox47.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(43).ToString())
        TextBox46.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(44).ToString())
        TextBox45.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(45).ToString())
        TextBox44.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(46).ToString())
        TextBox43.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(47).ToString())
        TextBox42.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(48).ToString())
        TextBox41.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(49).ToString())
        TextBox60.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(50).ToString())
        TextBox59.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(51).ToString())
        TextBox58.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(52).ToString())
        TextBox57.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(53).ToString())
        TextBox56.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(54).ToString())
        TextBox55.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(55).ToString())
        TextBox54.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(56).ToString())
        TextBox53.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(57).ToString())
        TextBox52.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(58).ToString())
        TextBox51.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(59).ToString())
        TextBox70.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(60).ToString())
        TextBox69.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(61).ToString())
        TextBox68.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(62).ToString())
        TextBox67.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(63).ToString())
        TextBox66.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(64).ToString())
        TextBox65.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(65).ToString())
        TextBox64.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(66).ToString())
        TextBox63.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(67).ToString())
        TextBox62.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(68).ToString())
        TextBox61.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(69).ToString())
        TextBox80.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(70).ToString())
        TextBox79.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(71).ToString())
        TextBox78.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(72).ToString())
        TextBox77.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(73).ToString())
        TextBox76.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(74).ToString())
        TextBox75.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(75).ToString())
        TextBox74.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(76).ToString())
        TextBox73.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(77).ToString())
        TextBox72.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(78).ToString())
        TextBox71.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(79).ToString())
        TextBox90.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(80).ToString())
        TextBox89.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(81).ToString())
        TextBox88.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(82).ToString())
        TextBox87.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(83).ToString())
        TextBox86.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(84).ToString())
        TextBox85.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(85).ToString())
        TextBox84.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(86).ToString())
        TextBox83.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(87).ToString())
        TextBox82.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(88).ToString())
        TextBox81.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(89).ToString())
        TextBox100.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(90).ToString())
        TextBox99.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(91).ToString())
        TextBox98.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(92).ToString())
        TextBox97.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(93).ToString())
        TextBox96.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(94).ToString())
        TextBox95.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(95).ToString())
        TextBox94.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(96).ToString())
        TextBox93.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(97).ToString())
        TextBox92.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(98).ToString())
        TextBox91.Text = RTrim(Zapamietywanie_liczb.cyfry_slowa(99).ToString())

        ' The sound file is resolved under data\sounds in the application's directory. With the
        ' default play mode, playback runs in the background, so the form finishes loading without
        ' waiting for it.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "deep_pon-xrikazen-7422_hifi" & ".wav")
    End Sub

    ''' <summary>
    ''' Plots points against date as a line with circle markers and value labels. With no rows it
    ''' returns at once, leaving the chart as the designer set it and clearing nothing.
    ''' </summary>
    Private Sub generujWykres()
        If zapamietywanie_liczb_Daty.Count > 0 Then
            With Chart1.Series(0)
                .ChartType = DataVisualization.Charting.SeriesChartType.Line

                ' Clearing first means a repeated call replaces the points instead of appending
                ' duplicates.
                .Points.Clear()
                ' The series is renamed "yt"; any later lookup of this series by name must use
                ' that text.
                .Name = "yt"
                .BorderWidth = 2
                .IsValueShownAsLabel = True
            End With
            With Chart1.ChartAreas(0)
                ' Vertical labels keep date labels from overlapping when there are many sessions.
                .AxisX.LabelStyle.Angle = -90
                ' Takes the midnight of the earliest date as the axis start. A first session at
                ' 18:00 on a day whose OADate is d has x = d + 0.75, while the axis starts at d,
                ' so the first point sits inside the plot rather than on its left edge.
                .AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate()
            End With
            Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            ' Points are added from newest to oldest. The X positions still come from the dates,
            ' and because the order is strictly reversed the line joins the same neighbouring
            ' points. Each index i also reads punkty(i), so punkty must have at least as many
            ' entries as Daty.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty(i), zapamietywanie_liczb_punkty(i))
            Next
        End If

    End Sub


    ''' <summary>
    ''' Focus goes back to the Zapamietywanie_liczb form when this info window closes.
    ''' </summary>
    Private Sub Info_Zapamietywanie_Liczb_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Zapamietywanie_liczb.Focus()
    End Sub

    ''' <summary>
    ''' Shows the exercise's help page inside the main window. The same steps are repeated in
    ''' LinkLabel1_LinkClicked, so a change to the URL must be made in both handlers.
    ''' </summary>
    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://help.example/trening-pamieci-cwiczenie-5/")
        ' Windows Forms throws when a top-level form is added to another control's Controls
        ' collection, so TopLevel must be cleared before the Add below.
        Pomoc_strona.TopLevel = False

        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        ' BringToFront places the help form above the other child controls already hosted in
        ' Forma_podstawowa.
        Pomoc_strona.BringToFront()

    End Sub

    ''' <summary>
    ''' Repeats the PictureBox12 handler, so the link and the picture open the same help page in the
    ''' same way.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://help.example/trening-pamieci-cwiczenie-5/")
        Pomoc_strona.TopLevel = False

        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
