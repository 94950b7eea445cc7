''' <summary>
''' Shared logic of the course days: the result box every exercise shows at its end, the level of
''' a day, and saving a finished day in the week tables, so that the course menu (cwicz) opens
''' the next week once all five days of a week are done.
''' </summary>
Public Class DzienneCwiczenia_class
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private Shared Wykresy_postepu_Class As New Wykresy_postepu_Class

    ''' <summary>
    ''' Fills an exercise's result box: the points just scored and the best stored result of the
    ''' exercise's table.
    ''' </summary>
    Public Shared Sub DodajTresc(ByVal punkty As Integer, ByRef panel As Panel, ByVal tabela As String)
        panel.Controls.Clear()
        Dim naglowek As New Label
        With naglowek
            .Text = "Zdobyłeś:"
            .Location = New Point(18, 12)
            .Size = New Size(240, 36)
            .ForeColor = Color.White
            .Font = New Font("Arial", 21, FontStyle.Bold)
        End With
        panel.Controls.Add(naglowek)

        Dim wynik As New Label
        With wynik
            .Text = punkty.ToString
            .Location = New Point(18, 60)
            .Size = New Size(240, 80)
            .TextAlign = ContentAlignment.MiddleCenter
            .ForeColor = Color.White
            .Font = New Font("Arial", 48, FontStyle.Bold)
        End With
        panel.Controls.Add(wynik)

        Dim jednostka As New Label
        With jednostka
            .Text = "punktów"
            .Location = New Point(18, 145)
            .Size = New Size(240, 33)
            .TextAlign = ContentAlignment.MiddleCenter
            .ForeColor = Color.White
            .Font = New Font("Arial", 20, FontStyle.Bold)
        End With
        panel.Controls.Add(jednostka)

        Dim rekord As New Label
        With rekord
            .Text = "Najlepszy wynik: " & Wykresy_postepu_Class.MaksymalnaIloscPkt(tabela).ToString
            .Location = New Point(18, 200)
            .Size = New Size(240, 30)
            .TextAlign = ContentAlignment.MiddleCenter
            .ForeColor = Color.White
            .Font = New Font("Arial", 14, FontStyle.Bold)
        End With
        panel.Controls.Add(rekord)

        Dim dalej As New Label
        With dalej
            .Text = "Następne ćwiczenie: przycisk na dole."
            .Location = New Point(18, 250)
            .Size = New Size(240, 60)
            .TextAlign = ContentAlignment.MiddleCenter
            .ForeColor = Color.White
            .Font = New Font("Arial", 11, FontStyle.Regular)
        End With
        panel.Controls.Add(dalej)
    End Sub

    ''' <summary>
    ''' Level of the tasks a day starts directly, the same steps the dice exercise uses: 1 for days
    ''' 1-2, 2 for 3-4, 3 for 5-6, 4 for 7-8, 5 for 9-10, 6 for 11-13, 7 for 14-17, 8 for 18-22,
    ''' 9 for 23-28 and 10 for 29-30.
    ''' </summary>
    Public Shared Function PoziomDnia(ByVal numerDnia As Integer) As Integer
        If numerDnia <= 10 Then Return Math.Max(1, (numerDnia + 1) \ 2)
        If numerDnia <= 13 Then Return 6
        If numerDnia <= 17 Then Return 7
        If numerDnia <= 22 Then Return 8
        If numerDnia <= 28 Then Return 9
        Return 10
    End Function

    ''' <summary>
    ''' Marks a day done: today's date goes in its column of the week table (day 7 is d2 of
    ''' Tydzien2). When all five days of the week have a date, the next week's reading test and
    ''' days are unlocked; after week 6 the last test (sc7) is.
    ''' </summary>
    Public Sub ZapiszDzien(ByVal numerDnia As Integer)
        Dim tydzien As Integer = (numerDnia - 1) \ 5 + 1
        Dim dzien As Integer = (numerDnia - 1) Mod 5 + 1
        Szybkosc_czytania_class.Create_tydzien("Tydzien" & tydzien)
        Szybkosc_czytania_class.update_Tydzien("Tydzien" & tydzien, "d" & dzien)
        Szybkosc_czytania_class.update_true_dlaszybkosciczytania("szybkoscCzytania_kontroler", "sc" & (tydzien + 1), "Tydzien" & tydzien)
        If tydzien < 6 Then
            Szybkosc_czytania_class.update_true_dlaszybkosciczytania("tygodnie_kontroler", "sc" & (tydzien + 1), "Tydzien" & tydzien)
        End If
    End Sub

    ''' <summary>
    ''' The day's summary: one line per task (points / the record it had before this run: the
    ''' exercises read their best stored result before they save the new one) and the total.
    ''' </summary>
    Public Sub Podsumowanie(ByRef pods As Panel, ByVal numerDnia As Integer, ByVal ListaPunktow As List(Of Integer), ByVal najlepszeWyniki As List(Of Integer), ByVal punkty_suma As Integer)
        pods.Controls.Clear()
        pods.Dock = DockStyle.Fill
        pods.BackColor = Color.FromArgb(85, 164, 235)
        Dim tekst As New System.Text.StringBuilder
        tekst.AppendLine("Dzień " & numerDnia.ToString & " ukończony.")
        tekst.AppendLine()
        For i = 0 To ListaPunktow.Count - 1
            Dim najlepszy As String = If(i < najlepszeWyniki.Count, najlepszeWyniki(i).ToString, "-")
            tekst.AppendLine("Ćwiczenie " & (i + 1).ToString & ": " & ListaPunktow(i).ToString & " pkt (poprzedni rekord: " & najlepszy & ")")
        Next
        tekst.AppendLine()
        tekst.AppendLine("Razem: " & punkty_suma.ToString & " pkt")
        Dim opis As New Label
        With opis
            .Text = tekst.ToString
            .Dock = DockStyle.Fill
            .Padding = New Padding(40)
            .ForeColor = Color.White
            .Font = New Font("Arial", 16, FontStyle.Bold)
        End With
        pods.Controls.Add(opis)
    End Sub
End Class
