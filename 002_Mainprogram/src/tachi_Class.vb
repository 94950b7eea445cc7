' Reads SzTe.txt from the application's data folder and normalizes its punctuation and whitespace.
' It then splits the text on "*" into passages, which are stored in listaTekstow.
' WybierzIpodzielTekst picks one passage at random, keeps it in wybrany_tekst, and breaks it into
' display chunks in listaSlow. generujTekst must fill listaTekstow first. With an empty list,
' Next(0, 0) returns 0 and indexing the list throws.
Imports System

Public Class tachi_Class

    Public listaTekstow As New List(Of String)
    Dim tekst As String
    Dim randomNum As New Random
    Public listaSlow As New List(Of String)

    Public punkty As Integer = 0
    Public wybrany_tekst As String

    Public Sub generujTekst()
        listaTekstow.Clear()


        ' If the file is missing, tekst keeps whatever an earlier call loaded. On the first call
        ' it is Nothing, which leads to the error message.
        If (IO.File.Exists((My.Application.Info.DirectoryPath & "\data\pliki txt\tekst_sredni\" & "SzTe.txt"))) Then
            tekst = IO.File.ReadAllText((My.Application.Info.DirectoryPath & "\data\pliki txt\tekst_sredni\" & "SzTe.txt"), System.Text.Encoding.Default)

        End If

        If String.IsNullOrEmpty(tekst) Then

            MsgBox("Wystąpił bląd z twoją książką.", , )
        Else

            tekst = Replace(tekst, " . ", ". ")
            tekst = Replace(tekst, ".", ". ")
            tekst = Replace(tekst, " : ", ": ")
            tekst = Replace(tekst, ":", ": ")
            tekst = Replace(tekst, " ! ", "! ")
            tekst = Replace(tekst, "!", "! ")
            tekst = Replace(tekst, " ? ", "? ")
            tekst = Replace(tekst, "?", "? ")


            tekst = Replace(tekst, " , ", ", ")
            tekst = Replace(tekst, ",", ", ")

            ' Unlike the word counter, control characters here become spaces, so words on adjacent
            ' lines stay separate.
            tekst = Replace(tekst, vbLf, " ")
            tekst = Replace(tekst, vbBack, " ")
            tekst = Replace(tekst, vbCr, " ")
            tekst = Replace(tekst, vbCrLf, " ")
            tekst = Replace(tekst, vbFormFeed, " ")
            tekst = Replace(tekst, vbCrLf, " ")
            tekst = Replace(tekst, vbNullChar, " ")
            tekst = Replace(tekst, vbTab, " ")
            tekst = Replace(tekst, vbVerticalTab, " ")


            tekst = Replace(tekst, "  ", " ")
            tekst = Replace(tekst, "   ", " ")


            ' "*" separates passages. Pieces of 10 characters or fewer, such as empty ends, are
            ' dropped.
            Dim items() As String = tekst.Split("*")
            Dim slowo As String = ""

            For i As Integer = 0 To items.Length - 1

                If (items(i).Length > 10) Then
                    listaTekstow.Add(items(i))
                End If
            Next

        End If
      
    End Sub
    Public Sub WybierzIpodzielTekst(ByVal iloscslow As Integer)

        listaSlow.Clear()
        ' The upper bound of Random.Next is exclusive, so the index falls in 0 to Count-1.
        Dim losowyNum As Integer = randomNum.Next(0, listaTekstow.Count)

        If listaTekstow(losowyNum).Length = 0 Then
            MsgBox("Wystąpił bląd")

        Else
            wybrany_tekst = listaTekstow(losowyNum)

            Dim items() As String = listaTekstow(losowyNum).Split(" ")
            Dim slowo As String = ""

            listaSlow.Clear()

            ' licznik is the most short words grouped into one chunk. A value of 0 makes every
            ' non-empty word its own entry.
            Dim licznik As Integer = iloscslow * 2
            If licznik = 0 Then
                For i As Integer = 0 To items.Length - 1

                    If items(i).Length <> 0 Then
                        listaSlow.Add(items(i).ToString)
                    End If

                Next
            Else

                For i As Integer = 0 To items.Length - 1

                    If items(i).Length = 0 Then
                        Continue For
                    End If

                    ' Short words accumulate in slowo and are emitted once their count reaches
                    ' licznik. A longer word flushes any pending short words together with itself.
                    ' With iloscslow 1, licznik is 2, so "a w domu" gives "a w " and then "domu".
                    If items(i).Length > 0 And items(i).Length <= 3 Then
                        slowo = slowo & items(i) & " "

                        If licznik <> 0 Then
                            Dim str() As String
                            str = RTrim(slowo).Split(" ")

                            If str.Length = licznik Then
                                listaSlow.Add((slowo).ToString)
                                slowo = ""
                            End If
                        End If

                    Else

                        If slowo.Length > 0 Then
                            listaSlow.Add((slowo & items(i)).ToString)

                            slowo = ""

                        Else
                            listaSlow.Add(items(i))
                        End If

                    End If

                Next

                ' Short words still pending at the end of the passage become a final entry.
                If slowo.Length > 0 Then
                    listaSlow.Add(slowo)
                    slowo = ""
                End If
            End If
        End If
    End Sub


End Class
