Imports System.Data.SqlClient

''' <summary>
''' Login form, shown as an MDI child of Forma_podstawowa at start. It lists the users from the
''' Uzytkownicy table; one is picked, or a new one is created, which sets Forma_podstawowa's user,
''' id_uzytkownika and NowyUzytkownik and opens Menu_glowne.
''' </summary>
Public Class Forma_logowania
    ''' <summary>
    ''' Ids of the users, in the order of ListBox1's rows.
    ''' </summary>
    Private idUzytkownikow As New List(Of Integer)

    Private Sub Forma_logowania_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.MdiParent IsNot Nothing Then
            Me.Location = New Point((Me.MdiParent.Width - Me.Width) / 2, (Me.MdiParent.Height - Me.Height) / 2)
        End If
        Try
            WczytajUzytkownikow()
        Catch ex As Exception
            connectionSQL.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub WczytajUzytkownikow()
        ListBox1.Items.Clear()
        idUzytkownikow.Clear()
        connectionSQL.Open()
        Try
            Dim myCommand As New SqlCommand("SELECT Id, Nazwa FROM Uzytkownicy ORDER BY Nazwa", connectionSQL)
            Using myReader As SqlDataReader = myCommand.ExecuteReader()
                While myReader.Read()
                    idUzytkownikow.Add(CInt(myReader(0)))
                    ListBox1.Items.Add(myReader(1).ToString())
                End While
            End Using
        Finally
            connectionSQL.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Signs in the user of ListBox1's row indeks.
    ''' </summary>
    Public Sub Zaloguj(ByVal indeks As Integer)
        Forma_podstawowa.id_uzytkownika = idUzytkownikow(indeks)
        Forma_podstawowa.user = ListBox1.Items(indeks).ToString()
        Forma_podstawowa.NowyUzytkownik = False
    End Sub

    ''' <summary>
    ''' Creates the user and signs them in, with the one row per user that the course, the
    ''' numbers' words and the cards' words are read from and updated in (Create_tydzien), and
    ''' opens the course's first week and its reading test.
    ''' Returns the message to show when the name is refused (empty, or taken already), else an
    ''' empty string.
    ''' </summary>
    Public Function UtworzUzytkownika(ByVal nazwa As String) As String
        nazwa = nazwa.Trim()
        If nazwa.Length = 0 Then Return "Podaj nazwę nowego użytkownika."

        Dim id As Integer
        connectionSQL.Open()
        Try
            Dim sprawdz As New SqlCommand("SELECT COUNT(*) FROM Uzytkownicy WHERE Nazwa = @nazwa", connectionSQL)
            sprawdz.Parameters.Add(New SqlParameter("@nazwa", nazwa))
            If CInt(sprawdz.ExecuteScalar()) > 0 Then Return "Użytkownik o nazwie """ & nazwa & """ już istnieje. Wybierz go z listy."

            Dim dodaj As New SqlCommand("INSERT INTO Uzytkownicy (Nazwa) VALUES (@nazwa)", connectionSQL)
            dodaj.Parameters.Add(New SqlParameter("@nazwa", nazwa))
            dodaj.ExecuteNonQuery()

            Dim pobierzId As New SqlCommand("SELECT Id FROM Uzytkownicy WHERE Nazwa = @nazwa", connectionSQL)
            pobierzId.Parameters.Add(New SqlParameter("@nazwa", nazwa))
            id = CInt(pobierzId.ExecuteScalar())
        Finally
            connectionSQL.Close()
        End Try

        Forma_podstawowa.id_uzytkownika = id
        Forma_podstawowa.user = nazwa
        Forma_podstawowa.NowyUzytkownik = True

        Dim szybkoscCzytania As New Szybkosc_czytania_class
        For Each tabela As String In {"tygodnie_kontroler", "szybkoscCzytania_kontroler", "Tydzien1", "Tydzien2", "Tydzien3", "Tydzien4", "Tydzien5", "Tydzien6",
                                      "Cyfry_slowa", "karty_serca", "karty_wino", "karty_dzwonki", "karty_zyro"}
            szybkoscCzytania.Create_tydzien(tabela)
        Next
        szybkoscCzytania.update_true("tygodnie_kontroler", "sc1")
        szybkoscCzytania.update_true("szybkoscCzytania_kontroler", "sc1")
        Return ""
    End Function

    Private Sub OtworzMenu()
        Menu_glowne.MdiParent = Forma_podstawowa
        Menu_glowne.Show()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 Then
            MsgBox("Wybierz użytkownika z listy albo utwórz nowego.")
            Return
        End If
        Zaloguj(ListBox1.SelectedIndex)
        OtworzMenu()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim blad As String
        Try
            blad = UtworzUzytkownika(TextBox1.Text)
        Catch ex As Exception
            connectionSQL.Close()
            MsgBox(ex.ToString)
            Return
        End Try
        If blad.Length > 0 Then
            MsgBox(blad)
            Return
        End If
        OtworzMenu()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Forma_podstawowa.Close()
    End Sub
End Class
