''' <summary>
''' Description panel of a memory exercise in Techniki_pamieciowe2: its name, what it trains, and a
''' chart of the user's saved points. The other rows' panels inherit it with their own texts and
''' table.
''' </summary>
Public Class zadanie1_TP
    Private tabela As String
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class

    Public Sub New()
        Me.New("Techniki_pamieciowe_zapamietywanieCiagow", "Zapamiętywanie ciągów liczb",
               "Zapamiętaj ciągi cyfr (albo ich głosek) wyświetlane przez chwilę i wpisz je z pamięci. Z każdym poziomem ciągi są dłuższe.")
    End Sub

    Protected Sub New(tabela As String, nazwa As String, opis As String)
        InitializeComponent()
        Me.tabela = tabela
        Label1.Text = nazwa
        Label2.Text = opis
    End Sub

    ''' <summary>
    ''' Reloads the saved points of this exercise and redraws the chart.
    ''' </summary>
    Public Sub refreshMe()
        Dim daty As New List(Of Date)
        Dim punkty As New List(Of Integer)
        Dim maks As Integer = 0
        Wykresy_postepu_Class.polaczenie2(tabela, daty, punkty, maks)
        Chart1.Series(0).Points.Clear()
        Wykresy_postepu_Class.UpdateChart2(Chart1, daty, punkty)
    End Sub
End Class
