Imports System.Windows.Forms.DataVisualization.Charting
Public Class Info_kolejnosczapamietywanie
    Dim zapamietywanie_liczb_punkty As New List(Of Integer)
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date

    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class
    Dim zapamietywanie_liczb_poziomy As New List(Of Integer)
    Private Sub Informacja_ZapamietywanieLiczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        ' The query sorts rows by Data, oldest first, so index 0 is the earliest date. The charts
        ' treat the three lists as parallel, with index i in each coming from the same row, so the
        ' list arguments must follow the Data, Punkty, Poziom column order.
        Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from Techniki_pamieciowe_cwiczenie6 WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)

        generujWykres()
        generujWykres2()
    End Sub
    Private Sub generujWykres2()
        ' With no rows, nothing is drawn. The guard also keeps the code from reading index 0 of an
        ' empty list.
        If zapamietywanie_liczb_Daty.Count > 0 Then
            Me.Chart2.Series(0).ChartType = SeriesChartType.Line
            Me.Chart2.Series(0).Points.Clear()
            Me.Chart2.Series(0).Name = "yt"
            Me.Chart2.Series(0).BorderWidth = 2
            Me.Chart2.Series(0).IsValueShownAsLabel = True
            Me.Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            ' The axis starts at midnight of the earliest session, as an OLE Automation date. A
            ' first row at 14:30 on some day gives a minimum of 00:00 that day, so the first point
            ' sits off the left edge.
            Me.Chart2.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate
            Me.Chart2.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            ' Points are added newest first: with 3 rows, i runs 2, 1, 0. Because X values are
            ' dates, each point still lands at its date on the axis.
            For i = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                ' This chart plots Poziom per session; generujWykres plots Punkty from the same
                ' dates.
                Me.Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_poziomy.Item(i))
            Next
        End If
    End Sub
    Private Sub generujWykres()
        If zapamietywanie_liczb_Daty.Count > 0 Then
            Me.Chart1.Series(0).ChartType = SeriesChartType.Line
            Me.Chart1.Series(0).Points.Clear()
            Me.Chart1.Series(0).Name = "yt"
            Me.Chart1.Series(0).BorderWidth = 2
            Me.Chart1.Series(0).IsValueShownAsLabel = True
            Me.Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Me.Chart1.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate
            Me.Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            For i = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Me.Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty.Item(i), zapamietywanie_liczb_punkty.Item(i))
            Next
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        Me.Close()
        ' Enables the kolejnosc_zapamietywanie form again once this window is closed.
        kolejnosc_zapamietywanie.Enabled = True
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/trening-pamieci-cwiczenie-6/")
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection. The help page then shows inside Forma_podstawowa.
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)

        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://help.example/trening-pamieci-cwiczenie-6/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)

        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub
End Class
