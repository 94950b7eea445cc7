''' <summary>
''' Shows the current user's history for one exercise as two line charts when the window loads. The
''' load handler reads Data, Punkty and Poziom rows from PzT_cwiczenie7 into three parallel lists.
''' generujWykres then plots points against date on Chart1, and generujWykres2 plots level against
''' date on Chart2. Both help handlers open the same help page inside the main form, and Button1
''' re-enables the PzT_wyszukiwanieprzedrostkow form before closing this window.
''' </summary>
Public Class info_PzT_wyszukiwanieprzedrostkow

    ''' <summary>
    ''' Both chart methods read these three lists by one shared index, so they must stay the same
    ''' length and in row order.
    ''' </summary>
    Dim zapamietywanie_liczb_punkty As New List(Of Integer)
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim zapamietywanie_liczb_poziomy As New List(Of Integer)
    Dim data_najwiekszaZBazy As DateTime
    Dim Szybkosc_czytania_class As Szybkosc_czytania_class = New Szybkosc_czytania_class

    Private Sub Informacja_ZapamietywanieLiczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")

        ' Must run before both chart methods, which only read the lists; rows are limited to
        ' Forma_podstawowa.id_uzytkownika and sorted by Data.
        Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from PzT_cwiczenie7 WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)
        generujWykres()
        generujWykres2()
    End Sub

    Private Sub generujWykres2()

        ' With no rows the chart is left untouched, which also keeps Item(0) below from failing on
        ' an empty list.
        If zapamietywanie_liczb_Daty.Count > 0 Then


            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series(0).Points.Clear()
            Chart2.Series(0).Name = "yt"
            Chart2.Series(0).BorderWidth = 2
            Chart2.Series(0).IsValueShownAsLabel = True
            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90

            ' The axis starts at midnight of the first row's day, so a first result at 14:30 still
            ' falls inside the axis.
            Chart2.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty.Item(0).Date.ToOADate

            Chart2.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            For i = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1 'od ostatniego elemntu
                Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_poziomy.Item(i))
            Next

        End If
    End Sub

    Private Sub generujWykres()


        If zapamietywanie_liczb_Daty.Count > 0 Then


            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series(0).Points.Clear()
            Chart1.Series(0).Name = "yt"
            Chart1.Series(0).BorderWidth = 2
            Chart1.Series(0).IsValueShownAsLabel = True
            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90

            Chart1.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty.Item(0).Date.ToOADate

            Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            For i = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1 'od ostatniego elemntu
                Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_punkty.Item(i))
            Next

        End If

    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/praca-z-tekstem-cwiczenie-5/")
        ' A form must stop being top-level before it can be added to another control's Controls
        ' collection.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/praca-z-tekstem-cwiczenie-5/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
  
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' The other form is re-enabled first, so it is usable again once this window closes.
        PzT_wyszukiwanieprzedrostkow.Enabled = True
        Me.Close()
    End Sub


End Class
