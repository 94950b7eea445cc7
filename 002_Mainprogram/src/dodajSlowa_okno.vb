Imports System.IO

''' <summary>
''' Adds words to the list open in Edytuj_slowa: it takes from a chosen text file every word of the
''' same length as the list's words (the lists are kept by number of letters) that the list does
''' not have yet, and hands them to Edytuj_slowa.odswiezkarte. The twin of DodajZdania.
''' </summary>
Public Class dodajSlowa_okno
    Public listaposiadanychslowa As List(Of String)
    Private ListaNowych As New List(Of String)
    Private dlugosc As Integer = 0

    Private Sub dodajSlowa_okno_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListaNowych.Clear()
        Label9.Text = "0"
        Label2.Text = "0 słów"
        dlugosc = 0
        If listaposiadanychslowa IsNot Nothing AndAlso listaposiadanychslowa.Count > 0 Then
            Label2.Text = listaposiadanychslowa.Count.ToString & " słów"
            dlugosc = listaposiadanychslowa(0).Length
        End If
        Label4.Text = dlugosc.ToString & " liter"
    End Sub

    ''' <summary>
    ''' New words of the given length in a text: letters only, lower case, each once, none already
    ''' in posiadane. Example: length 3 and "Kot i pies, kot i mysz." give "kot" when posiadane
    ''' is empty.
    ''' </summary>
    Public Shared Function NoweSlowa(ByVal tekst As String, ByVal dlugosc As Integer, ByVal posiadane As List(Of String)) As List(Of String)
        Dim nowe As New List(Of String)
        Dim znane As New HashSet(Of String)(posiadane.Select(Function(s) s.ToLower))
        For Each slowo As String In System.Text.RegularExpressions.Regex.Split(tekst, "[^\p{L}]+")
            Dim male As String = slowo.ToLower
            If male.Length = dlugosc AndAlso Not znane.Contains(male) Then
                znane.Add(male)
                nowe.Add(male)
            End If
        Next
        Return nowe
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If dlugosc = 0 Then
            MsgBox("Baza słów jest pusta.")
            Exit Sub
        End If
        OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Label7.Text = Path.GetFileName(OpenFileDialog1.FileName)
            ListaNowych = NoweSlowa(File.ReadAllText(OpenFileDialog1.FileName, System.Text.Encoding.Default), dlugosc, listaposiadanychslowa)
            Label9.Text = ListaNowych.Count.ToString
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        wyświetlslowa.listaslow2 = ListaNowych
        wyświetlslowa.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Edytuj_slowa.odswiezkarte(ListaNowych)
        Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
