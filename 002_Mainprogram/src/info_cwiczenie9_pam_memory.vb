''' <summary>
''' Shows a user's history for memory exercise 9. On load it plays a sound and fills three parallel
''' lists (dates, points, levels) from that user's records, ordered by date. Chart1 then plots
''' points and Chart2 plots levels, each against date. Both chart routines read the lists by one
''' shared index, so they must run only after the lists are filled. The button enables the exercise
''' form again and closes this form, while the picture and the link both open the help page inside
''' the main form.
''' </summary>
Public Class info_cwiczenie9_pam_memory
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    Dim zapamietywanie_liczb_punkty As New List(Of Integer) 'punkty
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime) 'daty
    Dim data_najwiekszaZBazy As DateTime
    Dim zapamietywanie_liczb_poziomy As New List(Of Integer)

    Private Sub Button1_Click(sender As System.Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        cwiczenie9_pam_memory.Enabled = True
        Me.Close()
    End Sub

    Private Sub Informacja_ZapamietywanieLiczb_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

        ' The three lists passed here are the ones both chart routines later read. Because of
        ' ORDER BY Data, index 0 is the oldest record.
        Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from Techniki_pamieciowe_cwiczenie9 WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)

        generujWykres()
        generujWykres2()


    End Sub
    Private Sub generujWykres2()
        ' With no records, the chart is left as designed, and this check also keeps Item(0) below
        ' from failing on an empty list.
        If zapamietywanie_liczb_Daty.Count > 0 Then 'czy istnieja rekordy
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series(0).Points.Clear()
            Chart2.Series(0).Name = "yt"
            Chart2.Series(0).BorderWidth = 2
            Chart2.Series(0).IsValueShownAsLabel = True
            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            ' Setting the axis minimum to midnight of the oldest record's day makes the axis start
            ' at the first training day; a first record at 14:30 gives a minimum of 00:00 that
            ' day.
            Chart2.ChartAreas(0).AxisX.Minimum = (zapamietywanie_liczb_Daty.Item(0).Date).ToOADate()
            Chart2.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            ' Points are added from the newest record back to index 0.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_poziomy.Item(i))
            Next
        End If
    End Sub

    Private Sub generujWykres()
        If zapamietywanie_liczb_Daty.Count > 0 Then 'czy istnieja rekordy
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series(0).Points.Clear()
            Chart1.Series(0).Name = "yt"
            Chart1.Series(0).BorderWidth = 2
            Chart1.Series(0).IsValueShownAsLabel = True
            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Chart1.ChartAreas(0).AxisX.Minimum = (zapamietywanie_liczb_Daty.Item(0).Date).ToOADate()
            Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_punkty.Item(i))
            Next
        End If
    End Sub
    Private Sub PictureBox12_Click(sender As System.Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://memory-training-help.example/trening-pamieci-cwiczenie-9/")
        ' A form must stop being top-level before it can be added to another control's Controls
        ' collection.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New System.Uri("http://memory-training-help.example/trening-pamieci-cwiczenie-9/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
