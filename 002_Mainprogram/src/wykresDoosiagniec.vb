' Builds a progress chart of cumulative points for four groups of exercises. zliczDatyPunkty must
' run before wygenerujWykres. It pulls dated point records for each exercise key through
' Wykresy_postepu_Class and collects them into one list field per group. It then merges records
' with identical timestamps, sorts them by date, and has polacz replace each non-empty list with
' eight running totals. wygenerujWykres plots those eight totals as chart series 0 to 3, one
' series per group, so the four list fields are the state the two public methods share.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class wykresDoosiagniec

    ''' <summary>
    ''' Source of the dated point records; only check calls it.
    ''' </summary>
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class

    ''' <summary>
    ''' Group order matters downstream: _Pamieciowe feeds series 0, _Koncentracji series 1,
    ''' _PoleWidzenia series 2 and _PracaZtekstem series 3 in wygenerujWykres.
    ''' </summary>
    Public Sub zliczDatyPunkty()
        _Pamieciowe.Clear()
        check("Techniki_pamieciowe_zapamietywanieCiagow", "Zapamiętywanie ciągów", _Pamieciowe)
        check("Techniki_pamieciowe_KwadratyPamieciowe", "Kwadraty Pamięciowe", _Pamieciowe)
        check("Techniki_pamieciowe_LiczenieWPamieci", "Liczenie w pamięci", _Pamieciowe)
        check("Techniki_pamieciowe_UkladanieObrazkow", "Układanie z pamięci", _Pamieciowe)
        check("dzialania_matematyczne_cwiczenie8", "Zapamiętywanie liczb", _Pamieciowe)
        check("Techniki_pamieciowe_cwiczenie6", "Zapamiętywanie kolejności", _Pamieciowe)
        check("Techniki_pamieciowe_cwiczenie7", "Zapamiętywanie obiektów", _Pamieciowe)
        check("Techniki_pamieciowe_cwiczenie8", "Zapamiętywanie kart", _Pamieciowe)
        check("Techniki_pamieciowe_cwiczenie9", "Memory", _Pamieciowe)
        check("Techniki_pamieciowe_cwiczenie10", "Położenie kart", _Pamieciowe)
        check("Techniki_pamieciowe_cwiczenie11", "Neuron", _Pamieciowe)
        ' Merging and sorting must happen before polacz, because polacz sums list prefixes and
        ' relies on date order.
        organizuj(_Pamieciowe)

        check("dzialania_matematyczne", "Działania matematyczne", _Koncentracji)
        check("dzialania_matematyczne_WiekszeMniejszeRowne", "Porównywanie wartości", _Koncentracji)
        check("dzialania_matematyczne_sekwencje", "Sekwencje kolorów", _Koncentracji)
        check("dzialania_matematyczne_podobienstwa", "Podobieństwa", _Koncentracji)
        check("dzialania_matematyczne_poszukiwanieliter", "Odnajdoanie liter", _Koncentracji)
        check("dzialania_matematyczne_SumowanieKostek", "Sumowanie kości", _Koncentracji)
        check("dzialania_matematyczne_cwiczenie7", "Odnajdowanie cyfr", _Koncentracji)
        check("Techniki_pamieciowe_UkladyKwadratow", "Sekwencje kwadratów", _Koncentracji)
        check("TM_cwiczenie9", "Nowy w kolekcji", _Koncentracji)
        check("TM_cwiczenie11", "Rodzaj działania mat.", _Koncentracji)
        check("TM_cwiczenie12", "Układanka", _Koncentracji)
        check("TM_cwiczenie13", "Dopasowanie", _Koncentracji)
        check("TM_cwiczenie14", "Strzałki", _Koncentracji)
        organizuj(_Koncentracji)

        check("PPW_Linie", "Rozciągnięte litery/cyfry", _PoleWidzenia)
        check("PPW_wDwochLiniach", "Rozciągnięte lit./cyf. w 2 liniach", _PoleWidzenia)
        check("PPW_ObiektyRoz", "Stopniowe rozszerzenie", _PoleWidzenia)
        check("PPW_SlowaRoz", "Rozszerzone słowa", _PoleWidzenia)
        check("PPW_ZdaniaRoz", "Rozszerzone zdania", _PoleWidzenia)
        check("PPW_Piramidy", "Litery/Cyfry na obrzeżu prostokąta", _PoleWidzenia)
        organizuj(_PoleWidzenia)

        check("PzT_cwiczenie2", "Przesukiwanie słów", _PracaZtekstem)
        check("PzT_cwiczenie1", "Odnajdowanie słów w tekście", _PracaZtekstem)
        check("PzT_cwiczenie3", "Rozszerzone słowa", _PracaZtekstem)
        check("PzT_cwiczenie7", "Odnajdowanie przedrostków", _PracaZtekstem)
        check("PzT_cwiczenie4", "Czytanie słów", _PracaZtekstem)
        check("PzT_cwiczenie5", "Słowo obrazek", _PracaZtekstem)
        check("PzT_cwiczenie8", "Rozsypane słowa", _PracaZtekstem)
        check("PzT_cwiczenie6", "Tachistoskop", _PracaZtekstem)
        check("PzT_cwiczenie9", "Lista słów", _PracaZtekstem)
        organizuj(_PracaZtekstem)

        ' After this call each non-empty group list holds exactly eight entries, which
        ' wygenerujWykres indexes from 7 down to 0.
        polacz(_Pamieciowe, _Koncentracji, _PoleWidzenia, _PracaZtekstem)
    End Sub

    ''' <summary>
    ''' Appends one tuple per stored date for the exercise key strin: (date, max points, scored
    ''' points).
    ''' </summary>
    Private Sub check(strin As String, strin2 As String, ByRef _lista As List(Of Tuple(Of DateTime, Integer, Integer)))
        Dim _punktyMax As New List(Of Integer)
        Dim _punktyZrobione As New List(Of Integer)
        Dim _przechowaneDaty As New List(Of DateTime)
        Dim _poziom As Integer
        ' The three lists are filled in parallel; index a pairs a date with its max and scored
        ' points.
        Wykresy_postepu_Class.polaczeniePunktyPoziomy(strin, _przechowaneDaty, _punktyMax, _punktyZrobione, _poziom)
        ' Assumes both point lists are at least as long as the date list, otherwise indexing
        ' throws.
        For a = 0 To _przechowaneDaty.Count - 1
            _lista.Add(Tuple.Create(_przechowaneDaty(a), _punktyMax(a), _punktyZrobione(a)))
        Next
    End Sub

    ''' <summary>
    ''' Merges records with the same timestamp and sorts by date. For example,
    ''' (t1,10,7),(t2,5,5),(t1,4,3) becomes (t1,14,10),(t2,5,5), then sorted by date.
    ''' </summary>
    Private Sub organizuj(ByRef _lista As List(Of Tuple(Of DateTime, Integer, Integer)))
        Dim _tempListaDat As New List(Of DateTime)
        Dim _tempListaMaxPkt As New List(Of Integer)
        Dim _tempListaZrobionePkt As New List(Of Integer)

        For a = 0 To _lista.Count - 1
            ' The first record can have no duplicate yet, so it is appended directly.
            If a = 0 Then
                _tempListaDat.Add(_lista(a).Item1)
                _tempListaMaxPkt.Add(_lista(a).Item2)
                _tempListaZrobionePkt.Add(_lista(a).Item3)
            Else
                ' DateTime equality includes the time of day, so only identical timestamps are
                ' merged. A later entry with the same timestamp adds its points to the earlier ones.
                If _tempListaDat.Contains(_lista(a).Item1) Then
                    ' Contains and IndexOf scan the list each time, so merging costs grow
                    ' quadratically with record count.
                    Dim temp1 = _tempListaDat.IndexOf(_lista(a).Item1)
                    _tempListaMaxPkt(temp1) += _lista(a).Item2
                    _tempListaZrobionePkt(temp1) += _lista(a).Item3
                Else
                    _tempListaDat.Add(_lista(a).Item1)
                    _tempListaMaxPkt.Add(_lista(a).Item2)
                    _tempListaZrobionePkt.Add(_lista(a).Item3)
                End If
            End If
        Next

        ' The original list is emptied and refilled in first-seen order; sorting follows
        ' separately.
        _lista.Clear()
        For a = 0 To _tempListaDat.Count - 1
            _lista.Add(Tuple.Create(_tempListaDat(a), _tempListaMaxPkt(a), _tempListaZrobionePkt(a)))
        Next

        ' OrderBy returns a new list; the caller's field only receives it because _lista is ByRef.
        _lista = _lista.OrderBy(Function(p) p.Item1).ToList

    End Sub

    ''' <summary>
    ''' Expects a chart with at least one chart area and four series. A group with no records leaves
    ''' its series empty after the Clear.
    ''' </summary>
    Public Sub wygenerujWykres(ByRef Charts As Chart)
        ' Scale-break settings on the Y axis, so widely separated totals can share one axis.
        Charts.ChartAreas(0).AxisY.ScaleBreakStyle.CollapsibleSpaceThreshold = 25
        Charts.ChartAreas(0).AxisY.ScaleBreakStyle.StartFromZero = StartFromZero.Auto
        Charts.ChartAreas(0).AxisY.ScaleBreakStyle.Spacing = 2
        Charts.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
        Charts.Series(0).ChartType = SeriesChartType.Line
        Charts.Series(0).Points.Clear()
        Charts.Series(0).MarkerStyle = MarkerStyle.Circle
        If _Pamieciowe.Count > 0 Then
            ' Reads indices 7 down to 0. Index 7 is the smallest prefix total and index 0 the sum
            ' of all records, so the line rises from left to right. This needs eight entries,
            ' which polacz guarantees for a non-empty list.
            For a = 7 To 0 Step -1
                ' Plots Item2, which after polacz equals Item3 and holds the running total of max
                ' points.
                Charts.Series(0).Points.AddXY(a.ToString, _Pamieciowe(a).Item2)
            Next
        End If

        Charts.Series(1).ChartType = SeriesChartType.Line
        Charts.Series(1).Points.Clear()
        Charts.Series(1).MarkerStyle = MarkerStyle.Circle
        If _Koncentracji.Count > 0 Then
            For a = 7 To 0 Step -1
                Charts.Series(1).Points.AddXY(a.ToString, _Koncentracji(a).Item2)
            Next
        End If

        Charts.Series(2).ChartType = SeriesChartType.Line
        Charts.Series(2).Points.Clear()
        Charts.Series(2).MarkerStyle = MarkerStyle.Circle
        If _PoleWidzenia.Count > 0 Then
            For a = 7 To 0 Step -1
                Charts.Series(2).Points.AddXY(a.ToString, _PoleWidzenia(a).Item2)
            Next
        End If

        Charts.Series(3).ChartType = SeriesChartType.Line
        Charts.Series(3).Points.Clear()
        Charts.Series(3).MarkerStyle = MarkerStyle.Circle
        If _PracaZtekstem.Count > 0 Then
            For a = 7 To 0 Step -1
                Charts.Series(3).Points.AddXY(a.ToString, _PracaZtekstem(a).Item2)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each tuple is (date, max points, scored points) until polacz runs. After that, Item1 is the
    ''' earliest date and Item2 and Item3 both hold a running total.
    ''' </summary>
    Private _Pamieciowe As New List(Of Tuple(Of DateTime, Integer, Integer))
    Private _Koncentracji As New List(Of Tuple(Of DateTime, Integer, Integer))
    Private _PoleWidzenia As New List(Of Tuple(Of DateTime, Integer, Integer))
    Private _PracaZtekstem As New List(Of Tuple(Of DateTime, Integer, Integer))

    Private wspulneDaty As New List(Of DateTime)

    ''' <summary>
    ''' Turns each date-sorted group list into eight totals. Entry k sums Item2 over the first
    ''' Count-k records. Example: Item2 values 3,5,2 give 10, 8, 3, then 3 repeated for k=3 to 7.
    ''' </summary>
    Private Sub polacz(ByRef _listaPamieciowa As List(Of Tuple(Of DateTime, Integer, Integer)), ByRef _listaKoncentracji As List(Of Tuple(Of DateTime, Integer, Integer)), ByRef _listaPolaWidzenia As List(Of Tuple(Of DateTime, Integer, Integer)), ByRef _listaPracaZTekstem As List(Of Tuple(Of DateTime, Integer, Integer)))
        'podsumowanie wyników
        Dim tempA As New List(Of Tuple(Of DateTime, Integer, Integer))
        Dim tempB As New List(Of Tuple(Of DateTime, Integer, Integer))
        Dim tempC As New List(Of Tuple(Of DateTime, Integer, Integer))
        Dim tempD As New List(Of Tuple(Of DateTime, Integer, Integer))
        ' The Count > 0 guard means punkty = 0 always takes the summing branch. As a result, tempA
        ' already holds an entry whenever the else branch reads its last one.
        If _listaPamieciowa.Count > 0 Then
            For punkty = 0 To 7
                ' Every one of the eight entries carries the date of the earliest record, not a
                ' date per total.
                Dim _dateTemp As DateTime = _listaPamieciowa(0).Item1
                Dim tempSuma1 As Integer = 0

                ' When fewer than punkty+1 records exist, the prefix would be empty, so the
                ' previous total is repeated instead.
                If _listaPamieciowa.Count - 1 - punkty >= 0 Then
                    For a = 0 To _listaPamieciowa.Count - 1 - punkty
                        tempSuma1 += _listaPamieciowa(a).Item2
                    Next
                Else
                    tempSuma1 = tempA(tempA.Count - 1).Item2
                End If
                ' The same sum is stored twice, so Item3 no longer holds scored points.
                tempA.Add(Tuple.Create(_dateTemp, tempSuma1, tempSuma1))
            Next
            _listaPamieciowa.Clear()
            ' The ByRef parameter makes this reassignment replace the _Pamieciowe field itself.
            ' The Clear above empties the old list object first.
            _listaPamieciowa = tempA
        End If
        ' Same eight-total procedure for the concentration group, built in tempB.
        If _listaKoncentracji.Count > 0 Then
            For punkty = 0 To 7
                Dim _dateTemp As DateTime = _listaKoncentracji(0).Item1
                Dim tempSuma1 As Integer = 0

                If _listaKoncentracji.Count - 1 - punkty >= 0 Then
                    For a = 0 To _listaKoncentracji.Count - 1 - punkty
                        tempSuma1 += _listaKoncentracji(a).Item2
                    Next
                Else
                    tempSuma1 = tempB(tempB.Count - 1).Item2
                End If
                tempB.Add(Tuple.Create(_dateTemp, tempSuma1, tempSuma1))
            Next
            _listaKoncentracji.Clear()
            _listaKoncentracji = tempB
        End If

        ' Same procedure for the field-of-view group, built in tempC; the reassignment at the end
        ' replaces _PoleWidzenia through ByRef.
        If _listaPolaWidzenia.Count > 0 Then
            For punkty = 0 To 7
                Dim _dateTemp As DateTime = _listaPolaWidzenia(0).Item1
                Dim tempSuma1 As Integer = 0

                If _listaPolaWidzenia.Count - 1 - punkty >= 0 Then
                    For a = 0 To _listaPolaWidzenia.Count - 1 - punkty
                        tempSuma1 += _listaPolaWidzenia(a).Item2
                    Next
                Else
                    tempSuma1 = tempC(tempC.Count - 1).Item2
                End If
                tempC.Add(Tuple.Create(_dateTemp, tempSuma1, tempSuma1))
            Next
            _listaPolaWidzenia.Clear()
            _listaPolaWidzenia = tempC
        End If

        ' Same procedure for the text-work group, built in tempD; a list with one record yields
        ' eight equal totals.
        If _listaPracaZTekstem.Count > 0 Then
            For punkty = 0 To 7
                Dim _dateTemp As DateTime = _listaPracaZTekstem(0).Item1
                Dim tempSuma1 As Integer = 0

                If _listaPracaZTekstem.Count - 1 - punkty >= 0 Then
                    For a = 0 To _listaPracaZTekstem.Count - 1 - punkty
                        tempSuma1 += _listaPracaZTekstem(a).Item2
                    Next
                Else
                    tempSuma1 = tempD(tempD.Count - 1).Item2
                End If
                tempD.Add(Tuple.Create(_dateTemp, tempSuma1, tempSuma1))
            Next
            _listaPracaZTekstem.Clear()
            _listaPracaZTekstem = tempD
        End If

    End Sub


End Class
