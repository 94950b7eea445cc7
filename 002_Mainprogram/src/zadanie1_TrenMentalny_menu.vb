''' <summary>
''' Description of an exercise of Trening_mentalny_2, shown in its Panel21 while the row is hovered:
''' what the exercise asks, when it was last done, the best score and the chart of saved scores.
''' This one describes row 1 (arithmetic); the other rows' descriptions inherit it and give their
''' own title, text and table.
''' </summary>
Public Class zadanie1_TrenMentalny_menu
    Protected tabela As String = "dzialania_matematyczne"
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private daty As New List(Of Date)
    Private punkty As New List(Of Integer)
    Private Panel_wykres As New Panel

    Public Sub New()
        InitializeComponent()
        Label1.Text = "Działania matematyczne"
        Label2.Text = "Rozwiąż działanie i wybierz prawidłowy wynik spośród trzech odpowiedzi. Każda dobra odpowiedź podnosi poziom, a pomyłka odbiera jedną z trzech szans."
    End Sub

    ''' <summary>
    ''' Reads this user's saved results again and redraws the chart.
    ''' </summary>
    Public Sub refreshMe()
        Me.Dock = DockStyle.Fill
        daty.Clear()
        punkty.Clear()
        Label4.Text = "-"
        Label6.Text = "-"
        Wykresy_postepu_Class.polaczenie(tabela, daty, punkty, Label4, Label6)
        Wykresy_postepu_Class.UpdateChart(Panel_wykres, daty, punkty, PictureBox1, Panel1)
    End Sub
End Class
