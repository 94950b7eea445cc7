''' <summary>
''' Builds a word round from the length-grouped word lists held by a Zasoby instance. generujSlowa
''' refreshes those lists. generujGre then calls dodajSlowa to fill listaSlow with random words
''' whose lengths depend on the level, moves poziom + 3 of them into mojeslowa as target words, and
''' flags their positions in listaSlow_boolean. wybierzSlowo later draws one word to show, either a
''' target word or a pool word that was not picked. listaSlow and listaSlow_boolean stay
''' index-aligned, and every random choice uses the one shared Random.
''' </summary>
Public Class cwiczenie10_listaslow_class
    ''' <summary>
    ''' Holds the lists lista_4literowa and up, which dodajSlowa samples and generujSlowa refills.
    ''' </summary>
    Dim zasoby As New Zasoby
    ''' <summary>
    ''' Word pool of the current round, rebuilt on each generujGre call. mojeslowa is drawn from it.
    ''' </summary>
    Dim listaSlow As New List(Of String)
    ''' <summary>
    ''' Parallel to listaSlow: entry i is True once listaSlow(i) has been copied into mojeslowa, so
    ''' both lists must keep the same length and order.
    ''' </summary>
    Dim listaSlow_boolean As New List(Of Boolean)
    ''' <summary>
    ''' One shared generator for every draw in this class, so successive calls continue one sequence
    ''' instead of starting from a fresh seed.
    ''' </summary>
    Dim random As New Random
    ''' <summary>
    ''' Target words of the current round. It is public so a calling form can read it, and it is
    ''' emptied at the start of every generujGre.
    ''' </summary>
    Public mojeslowa As New List(Of String)

    ''' <summary>
    ''' Starts a round for level poziom: it rebuilds the pool, resets every flag to False, then
    ''' draws poziom + 3 distinct pool positions into mojeslowa. For poziom 1 the loop runs for x =
    ''' 0 to 3, giving 4 target words. The loop only ends after that many unflagged positions have
    ''' been hit, so the pool must hold at least poziom + 3 words.
    ''' </summary>
    Sub generujGre(ByVal poziom As Integer)
        mojeslowa.Clear()
        listaSlow.Clear()
        dodajSlowa(poziom)
        ' dodajSlowa also clears this list, so it is rebuilt afterwards with one False per pool
        ' word, keeping both lists the same length.
        listaSlow_boolean.Clear()
        For i = 0 To listaSlow.Count - 1
            listaSlow_boolean.Add(False)
        Next
        Dim x As Integer
        x = 0
        While x <= (poziom + 2)
            Dim wyb As Integer
            ' The upper bound of Next is exclusive, so wyb covers every pool index from 0 to Count
            ' - 1.
            wyb = random.Next(0, listaSlow.Count)
            ' A flagged position is skipped without advancing x, so no word enters mojeslowa twice
            ' and the draw simply repeats.
            If listaSlow_boolean(wyb) = False Then
                mojeslowa.Add(listaSlow(wyb))
                listaSlow_boolean(wyb) = True
                x = x + 1
            Else
                'nic
            End If
        End While
    End Sub

    ''' <summary>
    ''' Returns one word for display and resets lab's background to white. Next(0, 3) yields 0, 1 or
    ''' 2, so a target word comes back in 1 case of 3 and a non-target pool word in the other 2.
    ''' </summary>
    Function wybierzSlowo(ByRef lab As Label) As String
        lab.BackColor = Color.White
        Dim wybor4 As Integer = random.Next(0, 3)
        If wybor4 = 0 Then
            Dim wyb As Integer
            ' Any target word can be returned, including one already returned on an earlier call.
            wyb = random.Next(0, mojeslowa.Count)
            Return mojeslowa(wyb)
        Else
            ' Redraws until it lands on an unflagged position, that is, a pool word not in
            ' mojeslowa. This needs at least one such word, which holds while the pool is larger
            ' than poziom + 3.
            Do
                Dim wyb As Integer
                wyb = random.Next(0, listaSlow.Count)
                If listaSlow_boolean(wyb) = False Then
                    Return listaSlow(wyb)
                Else
                    'nic
                End If
            Loop
        End If
    End Function

    ''' <summary>
    ''' Fills listaSlow by level band. Up to 20 it uses the 4 to 6 letter lists, 21 to 50 the 5 to 8
    ''' letter lists, 51 to 100 the 5 to 10 letter lists, and above 100 the 5 to 16 letter lists.
    ''' Zero and negative levels fall into the first band. Each list used contributes all but one of
    ''' its words, in random order and appended group after group.
    ''' </summary>
    Private Sub dodajSlowa(ByVal poziom As Integer)
        ' Clearing here means each call starts from an empty pool, even when it is called outside
        ' generujGre.
        listaSlow.Clear()
        listaSlow_boolean.Clear()
        '<5-8>
        If poziom <= 20 Then
            ' Levels 20 and below: the 4, 5 and 6 letter lists.
            Dim x As Integer
            x = 0
            ' x counts words actually added, and the loop runs while x <= Count - 2, so Count - 1
            ' distinct words are taken. With 10 words in lista_4literowa, x goes from 0 to 8 and 9
            ' words enter the pool, leaving one random word out. A list of 0 or 1 words adds
            ' nothing, because 0 <= -2 and 0 <= -1 are both false.
            While x <= (zasoby.lista_4literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_4literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_4literowa(wybor3).ToString
                ' Contains scans the whole pool, so a word already taken is rejected and redrawn
                ' without counting. As the list runs low, most draws hit taken words, so each loop
                ' needs more draws near its end.
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<6-9>
            x = 0
            ' Same pattern over lista_5literowa. Its words are appended after the 4 letter ones.
            While x <= (zasoby.lista_5literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_5literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_5literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<7-10>
            x = 0
            ' Last group of this band. Afterwards the pool holds Count - 1 words from each of the
            ' three lists.
            While x <= (zasoby.lista_6literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_6literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_6literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While


        ElseIf 20 < poziom And poziom <= 50 Then
            ' Levels 21 to 50. For example, poziom 50 lands here and 51 goes to the next band.
            ' This band uses the 5, 6, 7 and 8 letter lists, each again minus one word, and drops
            ' the 4 letter words.
            Dim x As Integer
            '<10-14>
            x = 0
            While x <= (zasoby.lista_5literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_5literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_5literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<11-15>
            x = 0
            While x <= (zasoby.lista_6literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_6literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_6literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<12-16>
            x = 0
            While x <= (zasoby.lista_7literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_7literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_7literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<13-17>
            x = 0
            While x <= (zasoby.lista_8literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_8literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_8literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While


        ElseIf 50 < poziom And poziom <= 100 Then
            ' Levels 51 to 100: the 5 to 10 letter lists, adding two more length groups than the
            ' previous band.
            Dim x As Integer
            '<13-19>
            x = 0
            While x <= (zasoby.lista_5literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_5literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_5literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<14-20>
            x = 0
            While x <= (zasoby.lista_6literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_6literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_6literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<15-21>
            x = 0
            While x <= (zasoby.lista_7literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_7literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_7literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<16-22>
            x = 0
            While x <= (zasoby.lista_8literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_8literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_8literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<17-23>
            x = 0
            While x <= (zasoby.lista_9literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_9literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_9literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<18-24>
            x = 0
            ' Longest group of this band; the pool now spans six lengths.
            While x <= (zasoby.lista_10literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_10literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_10literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
        Else
            ' Levels above 100: the 5 to 16 letter lists, twelve groups in all, so this band gives
            ' the largest pool.
            Dim x As Integer
            '<4...>
            '<19-27>
            x = 0
            While x <= (zasoby.lista_5literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_5literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_5literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<20-28>
            x = 0
            While x <= (zasoby.lista_6literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_6literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_6literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<21-29>
            x = 0
            While x <= (zasoby.lista_7literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_7literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_7literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<22-30>
            x = 0
            While x <= (zasoby.lista_8literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_8literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_8literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<23-31>
            x = 0
            While x <= (zasoby.lista_9literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_9literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_9literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<24-32>
            x = 0
            While x <= (zasoby.lista_10literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_10literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_10literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<25-33>
            x = 0
            While x <= (zasoby.lista_11literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_11literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_11literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<26-34>
            x = 0
            While x <= (zasoby.lista_12literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_12literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_12literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<27-35>
            x = 0
            While x <= (zasoby.lista_13literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_13literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_13literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<28-36>
            x = 0
            While x <= (zasoby.lista_14literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_14literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_14literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<29-37>
            x = 0
            While x <= (zasoby.lista_15literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_15literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_15literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
            '<30-38>
            x = 0
            ' Final group. dodajSlowa reads no list longer than 16 letters.
            While x <= (zasoby.lista_16literowa.Count - 2)
                Dim wybor3 As Integer
                wybor3 = random.Next(0, zasoby.lista_16literowa.Count)
                Dim slowo_ As String
                slowo_ = zasoby.lista_16literowa(wybor3).ToString
                If listaSlow.Contains(slowo_) = False Then
                    listaSlow.Add(slowo_)
                    x = x + 1
                Else
                    'nic
                End If
            End While
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds every zasoby list from 4 to 20 letters. Each list is cleared before its Generuj
    ''' call, so repeated calls do not pile new words on top of an earlier run. dodajSlowa then
    ''' samples these lists when generujGre runs.
    ''' </summary>
    Sub generujSlowa()
        zasoby.lista_4literowa.Clear()
        zasoby.GenerujLista4Literowa()
        zasoby.lista_5literowa.Clear()
        zasoby.GenerujLista5Literowa()
        zasoby.lista_6literowa.Clear()
        zasoby.GenerujLista6Literowa()
        zasoby.lista_7literowa.Clear()
        zasoby.GenerujLista7Literowa()
        zasoby.lista_8literowa.Clear()
        zasoby.GenerujLista8Literowa()
        zasoby.lista_9literowa.Clear()
        zasoby.GenerujLista9Literowa()
        zasoby.lista_10literowa.Clear()
        zasoby.GenerujLista10Literowa()
        zasoby.lista_11literowa.Clear()
        zasoby.GenerujLista11Literowa()
        zasoby.lista_12literowa.Clear()
        zasoby.GenerujLista12Literowa()
        zasoby.lista_13literowa.Clear()
        zasoby.GenerujLista13Literowa()
        zasoby.lista_14literowa.Clear()
        zasoby.GenerujLista14Literowa()
        zasoby.lista_15literowa.Clear()
        zasoby.GenerujLista15Literowa()
        zasoby.lista_16literowa.Clear()
        zasoby.GenerujLista16Literowa()
        zasoby.lista_17literowa.Clear()
        zasoby.GenerujLista17Literowa()
        zasoby.lista_18literowa.Clear()
        zasoby.GenerujLista18Literowa()
        zasoby.lista_19literowa.Clear()
        zasoby.GenerujLista19Literowa()
        zasoby.lista_20literowa.Clear()
        zasoby.GenerujLista20Literowa()
        zasoby.lista_20literowa.Clear()
        zasoby.GenerujLista20Literowa()
    End Sub
End Class
