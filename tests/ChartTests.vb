Imports Main_program
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' A progress chart built by the program's own Wykresy_postepu_Class, on the charts stand-in:
''' its series keeps the saved results.
''' </summary>
Public Class ChartTests
    <Fact>
    Public Sub ProgressChartHoldsTheResults()
        Dim daty As New List(Of Date) From {#2026-12-01#, #2026-12-03#, #2026-12-07#}
        Dim punkty As New List(Of Integer) From {5, 12, 9}
        Dim wykres As New Chart()
        wykres.ChartAreas.Add(New ChartArea("a"))
        wykres.Series.Add(New Series("s"))
        Call New Wykresy_postepu_Class().UpdateChart2(wykres, daty, punkty)

        Dim s = wykres.Series(0)
        Assert.Equal(SeriesChartType.Line, s.ChartType)
        Assert.Equal({9.0, 12.0, 5.0}, s.Points.Select(Function(p) p.YValues(0)).ToArray())
        Assert.Equal(#2026-12-07#.ToOADate(), s.Points(0).XValue)
    End Sub
End Class
