' Shows the current user's history for the memory-squares exercise as two line charts: score over
' time in Chart1 and level over time in Chart2. On load it hands a query and three parallel lists
' to Podlaczenie_info, and both chart routines then read those lists. The query is filtered to
' this user and ordered by date ascending. The close button re-enables the exercise form, and the
' two help controls embed a help page inside the main form.
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization.Charting.Axis
Imports System.Data.SqlClient

Public Class Informacje_kwadraty
    ''' <summary>
    ''' These three lists are parallel, so index i in each refers to the same row. The chart loops
    ''' index the points and levels lists by the dates count, so those lists must be at least as
    ''' long.
    ''' </summary>
    Dim zapamietywanie_liczb_punkty As New List(Of Integer)
    Dim zapamietywanie_liczb_poziomy As New List(Of Integer)
    Dim zapamietywanie_liczb_Daty As New List(Of Date)
    Dim data_najwiekszaZBazy As Date
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        ' Re-enables the exercise form before this form closes.
        techniki_pamieciowe_kwadrat.Enabled = True
        Me.Close()
    End Sub

    Private Sub Informacja_ZapamietywanieLiczb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\deep_pon-xrikazen-7422_hifi.wav")
        ' Ascending order by Data makes index 0 the earliest date, which both charts use as the
        ' X-axis minimum.
        Call Szybkosc_czytania_class.Podlaczenie_info("select Data, Punkty, Poziom    from Techniki_pamieciowe_KwadratyPamieciowe WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ") ORDER BY Data ASC", zapamietywanie_liczb_Daty, zapamietywanie_liczb_punkty, zapamietywanie_liczb_poziomy)
        generujWykres2()
        generujWykres()
    End Sub
    Private Sub generujWykres2()
        ' With no rows, the chart is left as designed and gets no points.
        If zapamietywanie_liczb_Daty.Count > 0 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series.Item(0).Points.Clear()
            Chart2.Series(0).Name = "yt"
            Chart2.Series(0).BorderWidth = 2
            Chart2.Series(0).IsValueShownAsLabel = True
            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            ' Uses midnight of the earliest date, so an earliest entry at 14:30 starts the axis at
            ' 00:00 that day.
            Chart2.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate
            Chart2.Series(0).MarkerStyle = MarkerStyle.Circle
            ' Adds points newest first. The X values are dates, so each point is placed by its
            ' date.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty(i), zapamietywanie_liczb_poziomy(i))
            Next
        End If
    End Sub
    Private Sub generujWykres()
        If zapamietywanie_liczb_Daty.Count > 0 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series.Item(0).Points.Clear()
            Chart1.Series(0).Name = "yt"
            Chart1.Series(0).BorderWidth = 2
            Chart1.Series(0).IsValueShownAsLabel = True
            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Chart1.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate
            Chart1.Series(0).MarkerStyle = MarkerStyle.Circle
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart1.Series(0).Points.AddXY(zapamietywanie_liczb_Daty(i), zapamietywanie_liczb_punkty(i))
            Next
        End If
    End Sub
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        ' Clearing TopLevel lets the help form be added as a child control of the main form. A
        ' top-level form cannot be added to another form's controls.
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://pomoc.example/trening-pamieci-cwiczenie-2/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    ''' <summary>
    ''' Does the same as the PictureBox12 handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Pomoc_strona.WebKitBrowser1.Url = New Uri("http://pomoc.example/trening-pamieci-cwiczenie-2/")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

End Class
