Imports System.IO

''' <summary>
''' Weekly reading speed test. The week's text (data\dc\TydzienN.txt) is shown page by page while
''' the clock runs; after the last page the words per minute are kept in szybkoscczytania and the
''' week's question form opens. Weeks 2 to 6 inherit this form and only give their own number.
''' </summary>
Public Class Szybkosc_czytania_tydzien1
    ''' <summary>
    ''' Words per minute of the last finished reading; the result form saves it with the answers.
    ''' </summary>
    Public szybkoscczytania As Integer = 0
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private ListaSlow As New List(Of String)
    Private iloscStron As New List(Of Integer)
    Private strona As Integer = 0
    Private startCzytania As DateTime

    Protected Overridable ReadOnly Property numerTygodnia As Integer
        Get
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' Counts the words of a prepared word list; the "///n" line-break tokens are not words.
    ''' </summary>
    Public Shared Function PoliczSlowa(ByVal lista As List(Of String)) As Integer
        Return lista.Where(Function(s) s.Trim.Length > 0 AndAlso s <> "///n").Count
    End Function

    ''' <summary>
    ''' Words per minute, rounded. Example: 450 words in 1 min 30 s give 300.
    ''' </summary>
    Public Shared Function SlowaNaMinute(ByVal iloscSlow As Integer, ByVal czas As TimeSpan) As Integer
        If czas.TotalSeconds <= 0 Then Return 0
        Return CInt(Math.Round(iloscSlow / czas.TotalMinutes))
    End Function

    ''' <summary>
    ''' The reading form of the given week (its default instance).
    ''' </summary>
    Public Shared Function FormularzTygodnia(ByVal numer As Integer) As Szybkosc_czytania_tydzien1
        Select Case numer
            Case 2 : Return Szybkosc_czytania_tydzien2
            Case 3 : Return Szybkosc_czytania_tydzien3
            Case 4 : Return Szybkosc_czytania_tydzien4
            Case 5 : Return Szybkosc_czytania_tydzien5
            Case 6 : Return Szybkosc_czytania_tydzien6
            Case Else : Return Szybkosc_czytania_tydzien1
        End Select
    End Function

    Private Function FormularzPytan() As Form
        Select Case numerTygodnia
            Case 2 : Return szybkosc_czytania_pytania_do_tekstu_tydzien2
            Case 3 : Return szybkosc_czytania_pytania_do_tekstu_tydzien3
            Case 4 : Return szybkosc_czytania_pytania_do_tekstu_tydzien4
            Case 5 : Return szybkosc_czytania_pytania_do_tekstu_tydzien5
            Case 6 : Return szybkosc_czytania_pytania_do_tekstu_tydzien6
            Case Else : Return szybkosc_czytania_pytania_do_tekstu_tydzien1
        End Select
    End Function

    Private Sub Szybkosc_czytania_tydzien1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Tydzień " & numerTygodnia.ToString & " - test szybkości czytania"
        ' The last saved result of this week: date, words per minute and comprehension.
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien" & numerTygodnia.ToString, Label3, Label4, Label5)
        Label4.Text &= " słów/minutę"

        Dim plik As String = My.Application.Info.DirectoryPath & "\data\dc\Tydzien" & numerTygodnia.ToString & ".txt"
        Dim tekst As String = ""
        If File.Exists(plik) Then
            tekst = File.ReadAllText(plik, System.Text.Encoding.Default)
        End If
        If tekst.Trim.Length = 0 Then
            MsgBox("Nie znaleziono tekstu na ten tydzień.")
            Button1.Enabled = False
            Exit Sub
        End If

        ' A closing line break makes the last entry a "///n", because the page builder never
        ' places the last entry of the list.
        tekst = New czytelnia_Class().przygotuj_tekst(tekst & vbLf)
        ListaSlow.Clear()
        For Each slowo As String In tekst.Split(" "c)
            If slowo.Length > 0 Then ListaSlow.Add(slowo)
        Next
        Szybkosc_czytania_class.kreatorStrony(Panel1)
        Szybkosc_czytania_class.Test(ListaSlow, iloscStron)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        strona = 0
        Szybkosc_czytania_class.budujstrone(iloscStron(strona), ListaSlow)
        Button1.Enabled = False
        Button2.Enabled = True
        PokazNumerStrony()
        startCzytania = DateTime.Now
    End Sub

    Private Sub PokazNumerStrony()
        Label6.Text = "Strona " & (strona + 1).ToString & " / " & (iloscStron.Count - 1).ToString
        If strona >= iloscStron.Count - 2 Then Button2.Text = "Koniec"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If strona < iloscStron.Count - 2 Then
            strona += 1
            Szybkosc_czytania_class.budujstrone(iloscStron(strona), ListaSlow)
            PokazNumerStrony()
            Exit Sub
        End If

        szybkoscczytania = SlowaNaMinute(PoliczSlowa(ListaSlow), DateTime.Now - startCzytania)
        Button2.Enabled = False
        Panel1.Visible = False
        Label7.Text = "Twoja szybkość czytania: " & szybkoscczytania.ToString & " słów/minutę. Teraz odpowiedz na pytania do tekstu."

        Dim pytania As Form = FormularzPytan()
        pytania.TopLevel = False
        Forma_podstawowa.Controls.Add(pytania)
        pytania.Show()
        pytania.BringToFront()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Forma_podstawowa.odblokuj()
    End Sub
End Class
