''' <summary>
''' Lays out the words in ListaSlow as rows of labels on a panel, one page at a time, and works out
''' where each page starts. kreatorStrony first disposes the labels and fonts kept in listaLabeli
''' from the previous call. It then fills as many 23-pixel rows as fit the panel, starting from a
''' given word index. Test follows the same wrapping rules without creating controls, continues from
''' testowylicznik across calls and appends page start indexes to iloscStron. Both treat the token
''' "///n" as a forced line break and close a row once the running character count exceeds 70.
''' </summary>
Public Class czytanka_Class

    Public listaLabeli As New List(Of List(Of Label))
    Private wysokoscPanelu As Integer = 0
    Public iloscWierszy As Integer = 0
    Public ListaSlow As New List(Of String)
    Public iloscStron As New List(Of Integer)
    '1.Fragment kodu do napowania strony z czytanką. 
    Public Sub kreatorStrony(ByVal start As Integer, ByRef _panel As Panel, ByVal szara As Boolean)
        '0.Wyczyszczenie list
        For Each staryWiersz As List(Of Label) In listaLabeli
            For Each staryLabel As Label In staryWiersz
                Dim staraCzcionka As Font = staryLabel.Font
                staryLabel.Dispose()
                staraCzcionka.Dispose()
            Next
        Next
        listaLabeli.Clear()
        _panel.Controls.Clear()
        '1.Oblicznie informacji np. ilosc wierszy, wysokosc panelu itp.:
        Me.wysokoscPanelu = _panel.Height
        ' Rows are 23 pixels apart, so a 100-pixel panel gives Floor(100/23) = 4 rows, and a panel
        ' shorter than 23 pixels gives none.
        Me.iloscWierszy = Math.Floor(wysokoscPanelu / 23)
        '2.Tworzenie obiektów:
        Dim x As Integer = start
        Dim w As Integer = 0
        For i = 0 To iloscWierszy - 1
            '2a.Stworzwnie listy labeli na jeden wiersz. 
            Dim wiersz As New List(Of Label)
            Dim licznik As Double = 0
            Dim d_wiersza As Double = 0
            ' Both loops stop at the end of ListaSlow.
            If x >= ListaSlow.Count Then
                Exit For
            End If
            '2b.Dodawanie labeli do wiersza
            While licznik <= 70
                If x >= ListaSlow.Count Then
                    Exit While
                End If
                If ListaSlow(x).ToString = "///n" Then
                    '2c.Jeżeli trafimy na oznaczenie nowego wiersza '///n' to przechodzimy do następnego wiersza       
                    x += 1
                    Exit While
                End If
                Dim newLabel As New Label
                With newLabel
                    .AutoSize = True
                    .Font = New Font("Arial", 14.25, FontStyle.Bold)
                    If szara = True Then
                        .ForeColor = Color.LightGray
                    Else
                        .ForeColor = Color.Black
                    End If

                    .Location = New Point(d_wiersza, 4 + 23 * i)
                    .Text = ListaSlow(x).ToString
                End With
                _panel.Controls.Add(newLabel)
                wiersz.Add(newLabel)
                x += 1
                If x < ListaSlow.Count Then
                    ' licznik adds the length of the next word plus one for a space, not the word
                    ' just placed, so a row's first word is never counted; for words "ab" and
                    ' "cde", licznik becomes 4 after "ab" is placed.
                    licznik += ListaSlow(x).ToString.Length + 1
                End If
                ' Each label is placed 1 pixel after the previous one, using the width the
                ' auto-sized label reports once it is on the panel.
                d_wiersza += newLabel.Width + 1
            End While
            listaLabeli.Add(wiersz)
        Next

    End Sub
    Private testowylicznik As Integer = 0
    Private listaLabeliTestowych As New List(Of List(Of Label))
    'TESTOWE
    Public Sub Test(ByRef _panel As Panel)
        iloscStron.Add(0)
        iloscWierszy = Math.Floor(_panel.Height / 23)
        While testowylicznik <= ListaSlow.Count - 1
            For i = 0 To iloscWierszy - 1
                Dim licznik As Double = 0
                If testowylicznik >= ListaSlow.Count Then
                    Exit For
                End If
                While licznik <= 70
                    If testowylicznik >= ListaSlow.Count Then
                        Exit While
                    End If
                    If ListaSlow(testowylicznik).ToString = "///n" Then
                        testowylicznik += 1
                        Exit While
                    End If
                    testowylicznik += 1
                    If testowylicznik < ListaSlow.Count Then
                        licznik += ListaSlow(testowylicznik).ToString.Length + 1
                    End If
                End While
            Next
            ' Records the word index where the next page begins; when the loop ends this index
            ' equals ListaSlow.Count.
            iloscStron.Add(testowylicznik)
        End While
    End Sub
End Class
