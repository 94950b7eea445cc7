''' <summary>
''' Shows the logged-in user's history for one memory exercise as two line charts: points over time
''' and level over time. On load it passes three lists to Podlaczenie_info with a date-ordered query
''' filtered by Forma_podstawowa.id_uzytkownika, then both chart methods plot whatever the lists
''' hold. The charts read the date list and one value list at the same index. The help icon and link
''' embed a help page inside the main form.
''' </summary>
Public Class neuron_info
    ''' <summary>
    ''' Read by index alongside zapamietywanie_liczb_Daty, so this list needs at least as many items
    ''' as the date list, or Item(i) throws.
    ''' </summary>
    Dim zapamietywanie_liczb_punkty As New List(Of Integer)
    Dim zapamietywanie_liczb_Daty As New List(Of DateTime)
    Dim zapamietywanie_liczb_poziomy As New List(Of Integer)

    Dim data_najwiekszaZBazy As DateTime
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click ' zrozumiałem
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav") ' odtwarzanie dzwieku
        neuron.Enabled = True  ' pozwala na klikanie na pola
        Me.Close()
    End Sub

    Private Sub Informacja_ZapamietywanieLiczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav") ' odtwarzanie dzwieku
      
        ' ORDER BY Data makes index 0 the earliest entry, which both chart methods use as the X
        ' axis minimum.
        Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from Techniki_pamieciowe_cwiczenie11 WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)

        generujWykres2()
        generujWykres()
     

    End Sub

    Private Sub generujWykres()

        ' With no rows, the method skips all chart setup, and Item(0) below is never reached.
        If zapamietywanie_liczb_Daty.Count > 0 Then

          
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series(0).Points.Clear()
            Chart1.Series(0).Name = "yt"
            Chart1.Series(0).BorderWidth = 2 ' grubosc wykresy
            Chart1.Series(0).IsValueShownAsLabel = True ' show values

            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90 ' kąt daty

        

            ' Date drops the time of day, so a first entry at 14:30 puts the axis start at 00:00
            ' that day.
            Chart1.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty.Item(0).Date.ToOADate ' zeby bylo widac tez ostatnia date

            Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            ' Points are added newest first, but each X value is a DateTime, so every point still
            ' lands at its own date.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_punkty.Item(i))
            Next


        End If
      
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/trening-pamieci-cwiczenie-11/")
        ' TopLevel must be False before the form can be added to another form's Controls.
        Pomoc_strona.TopLevel = False

        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Does the same as the help icon click.
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/trening-pamieci-cwiczenie-11/")
        Pomoc_strona.TopLevel = False

        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub generujWykres2()

        ' POZIOM 

        If zapamietywanie_liczb_Daty.Count > 0 Then


            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series(0).Points.Clear()
            Chart2.Series(0).Name = "yt"
            Chart2.Series(0).BorderWidth = 2 ' grubosc wykresy
            Chart2.Series(0).IsValueShownAsLabel = True ' show values

            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90 ' kąt daty

            Chart2.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty.Item(0).Date.ToOADate ' zeby bylo widac tez ostatnia date

            Chart2.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                ' Plots the level list instead of the points list.
                Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_poziomy.Item(i))
            Next


        End If

    End Sub

End Class
