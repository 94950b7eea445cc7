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

    ''' <summary>
    ''' WYKRES (wykresDoosiagniec): two work-with-text exercises saved on one day count together.
    ''' Needs the SQL Server stand-in, as DatabaseTests.
    ''' </summary>
    <Fact>
    Public Sub AchievementsAddTheResultsOfOneAreaSavedOnOneDay()
        Main_program.My.MyProject.Forms.Forma_podstawowa.id_uzytkownika = New Random().Next(1000000, Integer.MaxValue)
        Main_program.My.MyProject.Forms.Forma_podstawowa.data = Today
        Dim wykresy As New Wykresy_postepu_Class
        wykresy.na_exicie(3, Nothing, "PzT_cwiczenie1", 1)
        wykresy.na_exicie(8, Nothing, "PzT_cwiczenie2", 1)
        Dim wykres As New Chart()
        wykres.ChartAreas.Add(New ChartArea("a"))
        For Each nazwa In {"Pamięć", "Koncentracja", "Pole widzenia", "Praca z tekstem"}
            wykres.Series.Add(New Series(nazwa))
        Next
        Dim dane As New wykresDoosiagniec
        dane.zliczDatyPunkty()
        dane.wygenerujWykres(wykres)
        Assert.Equal(11.0, wykres.Series("Praca z tekstem").Points.Last().YValues(0))
    End Sub
End Class
