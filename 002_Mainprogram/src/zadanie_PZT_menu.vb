''' <summary>
''' Description panel of one PracaZTekstem exercise, shown in PracaZTekstem's Panel21: the rules,
''' the last date and best score of the exercise's table, its progress chart and the button that
''' starts it. Each zadanieN_PZT_menu gives the table, the texts and the exercise window.
''' </summary>
Public Class zadanie_PZT_menu
    Protected tabela As String = ""
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private daty As New List(Of Date)
    Private punkty As New List(Of Integer)
    Private panelWykresu As New Panel

    ''' <summary>
    ''' Reads the exercise's results again and redraws the chart. PracaZTekstem calls it each time
    ''' it adds this panel to Panel21.
    ''' </summary>
    Public Sub refreshMe()
        daty.Clear()
        punkty.Clear()
        Label4.Text = "-"
        Label6.Text = "-"
        Wykresy_postepu_Class.polaczenie(tabela, daty, punkty, Label4, Label6)
        ' UpdateChart reads the dates in ascending order.
        Dim kolejnosc = Enumerable.Range(0, daty.Count).OrderBy(Function(i) daty(i)).ToList()
        Dim datyRosnaco As List(Of Date) = kolejnosc.Select(Function(i) daty(i)).ToList()
        Dim punktyRosnaco As List(Of Integer) = kolejnosc.Select(Function(i) punkty(i)).ToList()
        Wykresy_postepu_Class.UpdateChart(panelWykresu, datyRosnaco, punktyRosnaco, PictureBox1, Panel1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Dim okno As Form = Cwiczenie()
        okno.TopLevel = False
        Forma_podstawowa.Controls.Add(okno)
        okno.Show()
        okno.BringToFront()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' The exercise window this panel starts.
    ''' </summary>
    Protected Overridable Function Cwiczenie() As Form
        Return Nothing
    End Function
End Class
