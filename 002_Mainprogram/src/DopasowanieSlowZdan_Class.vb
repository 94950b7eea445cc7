' Picks a random word of the requested length from the Zasoby word lists, writes it with its
' letters shuffled into a TextBox, and later checks the user's typed answer against it.
' WybierzSlowo sets both slowo and slowoZmienione, so it must run before powtorz or Sprawdz.
' slowoPoprzednie keeps the last served word across calls so that the same word is not picked
' twice in a row.
#Region "Dopasowanie słow do zdan"
Public Class DopasowanieSlowZdan_Class
    Private zasoby As New Zasoby
    ''' <summary>
    ''' One Random instance is reused for every draw, so both word picks and letter shuffles come
    ''' from the same sequence.
    ''' </summary>
    Private RandomNum As New Random()
    ''' <summary>
    ''' The unshuffled answer, which Sprawdz reads; it stays Nothing until WybierzSlowo has run.
    ''' </summary>
    Public slowo As String
    Private slowoZmienione As String
    ''' <summary>
    ''' Starts empty, and VB treats a Nothing string as equal to "", so the first call to
    ''' WybierzSlowo still draws a word before it can leave the loop.
    ''' </summary>
    Public slowoPoprzednie As String = ""
    Public Sub WybierzSlowo(ByVal SlowaLiterowe As Integer, ByRef txtb As TextBox)
        ' Cleared first because the shuffle below builds the scrambled word by appending to it.
        slowoZmienione = ""
        Do
            ' Leaves only when the newly drawn word differs from the one served last time, so on
            ' the next call the previous word is redrawn until a different one comes up.
            If slowo <> slowoPoprzednie Then
                slowoPoprzednie = slowo
                Exit Do
            End If
            ' Each branch rebuilds its list before drawing, and Next(0, Count) excludes Count, so
            ' every index is valid for a non-empty list.
            If SlowaLiterowe = 3 Then
                zasoby.lista_3literowa.Clear()
                zasoby.GenerujLista3Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_3literowa.Count)
                slowo = zasoby.lista_3literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 4 Then
                zasoby.lista_4literowa.Clear()
                zasoby.GenerujLista4Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_4literowa.Count)
                slowo = zasoby.lista_4literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 5 Then
                zasoby.lista_5literowa.Clear()
                zasoby.GenerujLista5Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_5literowa.Count)
                slowo = zasoby.lista_5literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 6 Then
                zasoby.lista_6literowa.Clear()
                zasoby.GenerujLista6Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_6literowa.Count)
                slowo = zasoby.lista_6literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 7 Then
                zasoby.lista_7literowa.Clear()
                zasoby.GenerujLista7Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_7literowa.Count)
                slowo = zasoby.lista_7literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 8 Then
                zasoby.lista_8literowa.Clear()
                zasoby.GenerujLista8Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_8literowa.Count)
                slowo = zasoby.lista_8literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 9 Then
                zasoby.lista_9literowa.Clear()
                zasoby.GenerujLista9Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_9literowa.Count)
                slowo = zasoby.lista_9literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 10 Then
                zasoby.lista_10literowa.Clear()
                zasoby.GenerujLista10Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_10literowa.Count)
                slowo = zasoby.lista_10literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 11 Then
                zasoby.lista_11literowa.Clear()
                zasoby.GenerujLista11Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_11literowa.Count)
                slowo = zasoby.lista_11literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 12 Then
                zasoby.lista_12literowa.Clear()
                zasoby.GenerujLista12Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_12literowa.Count)
                slowo = zasoby.lista_12literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 13 Then
                zasoby.lista_13literowa.Clear()
                zasoby.GenerujLista13Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_13literowa.Count)
                slowo = zasoby.lista_13literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 14 Then
                zasoby.lista_14literowa.Clear()
                zasoby.GenerujLista14Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_14literowa.Count)
                slowo = zasoby.lista_14literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 15 Then
                zasoby.lista_15literowa.Clear()
                zasoby.GenerujLista15Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_15literowa.Count)
                slowo = zasoby.lista_15literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 16 Then
                zasoby.lista_16literowa.Clear()
                zasoby.GenerujLista16Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_16literowa.Count)
                slowo = zasoby.lista_16literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 17 Then
                zasoby.lista_17literowa.Clear()
                zasoby.GenerujLista17Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_17literowa.Count)
                slowo = zasoby.lista_17literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 18 Then
                zasoby.lista_18literowa.Clear()
                zasoby.GenerujLista18Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_18literowa.Count)
                slowo = zasoby.lista_18literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 19 Then
                zasoby.lista_19literowa.Clear()
                zasoby.GenerujLista19Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_19literowa.Count)
                slowo = zasoby.lista_19literowa.Item(randomNumber).ToString
            ElseIf SlowaLiterowe = 20 Then
                zasoby.lista_20literowa.Clear()
                zasoby.GenerujLista20Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_20literowa.Count)
                slowo = zasoby.lista_20literowa.Item(randomNumber).ToString
            Else
                zasoby.lista_20literowa.Clear()
                zasoby.GenerujLista20Literowa()
                Dim randomNumber = RandomNum.Next(0, zasoby.lista_20literowa.Count)
                slowo = zasoby.lista_20literowa.Item(randomNumber).ToString
            End If
        Loop
        Dim array1 As Char() = slowo.ToCharArray()

        ' Builds a random permutation by rejection: listabl marks positions still unused, a drawn
        ' index already taken is skipped, and Zmienna counts the letters placed until every
        ' position is used once.
        Do
            Dim Zmienna As Integer
            Dim listabl As New List(Of Boolean)
            For xa As Integer = 0 To array1.Count - 1
                listabl.Add(True)
            Next
            Zmienna = 0
            Do Until Zmienna > array1.Count - 1
                ' Example with slowo "KOT": draws 2, 2, 0, 1 give "T", then a skip for the
                ' repeated 2, then "K" and "O", so the result is "TKO".
                Dim num As Integer = RandomNum.Next(0, array1.Count)
                If listabl(num) = True Then
                    slowoZmienione += array1(num).ToString
                    Zmienna += 1
                    listabl(num) = False
                End If
            Loop
            ' A shuffle that lands back on the original word is thrown away and redone, so the
            ' user never gets the answer already in order.
            If slowoZmienione = slowo Then
                slowoZmienione = ""
            Else
                Exit Do
            End If
        Loop
        ' Only the Text property is written, so the ByRef on the parameter does not change which
        ' TextBox the caller holds.
        txtb.Text = slowoZmienione.ToString
    End Sub
    ''' <summary>
    ''' Shows the current scrambled word again without reshuffling it or picking a new word.
    ''' </summary>
    Public Sub powtorz(ByRef textb As TextBox)
        textb.Text = slowoZmienione.ToString
    End Sub
    ''' <summary>
    ''' Returns False for an empty box; otherwise it compares case-insensitively against slowo and
    ''' against successively stripped forms of it.
    ''' </summary>
    Public Function Sprawdz(ByRef textbx As TextBox) As Boolean
        If textbx.Text.Length = 0 Then
            Return False
        Else
            Dim slowo_humanum As String = textbx.Text
            Dim liczba_powtorzen As Integer = 0
            Dim slowounp As String = ""
            If slowo.ToUpper = slowo_humanum.ToUpper Then
                liczba_powtorzen = 1 + liczba_powtorzen
            End If

            ' slowounp accumulates the replacements, so each stage strips one more Polish letter
            ' in the fixed order Ó, Ą, Ł, Ę, Ś, Ż, Ź, Ć, Ń. Uppercasing comes first, so lowercase
            ' diacritics in slowo are caught too.
            slowounp = slowo.ToUpper
            ' Example with slowo "żółw": the stages are "ŻOŁW", then "ŻOLW", then "ZOLW". The
            ' answers "żółw", "żołw", "żolw" and "zolw" each match exactly one stage, but "zółw"
            ' matches none because Ż is stripped only after Ó and Ł.
            If slowounp.Contains("Ó") Then ' Ó
                slowounp = Replace(slowounp, "Ó", "O")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ą") Then
                slowounp = Replace(slowounp, "Ą", "A")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ł") Then
                slowounp = Replace(slowounp, "Ł", "L")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ę") Then
                slowounp = Replace(slowounp, "Ę", "E")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ś") Then
                slowounp = Replace(slowounp, "Ś", "S")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ż") Then
                slowounp = Replace(slowounp, "Ż", "Z")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ź") Then
                slowounp = Replace(slowounp, "Ź", "Z")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ć") Then
                slowounp = Replace(slowounp, "Ć", "C")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            If slowounp.Contains("Ń") Then
                slowounp = Replace(slowounp, "Ń", "N")
                If slowounp = slowo_humanum.ToUpper Then
                    liczba_powtorzen = 1 + liczba_powtorzen
                End If
            End If
            ' Every replacement changes slowounp, so no two stages are equal and an answer matches
            ' at most one of them; a count of 1 therefore means the answer matched some stage.
            If liczba_powtorzen = 1 Then
                Return True
            End If
            Return False
        End If
    End Function
End Class
#End Region
