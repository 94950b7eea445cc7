Imports System.Reflection
Imports Main_program

''' <summary>
''' The database, through the program's own Szybkosc_czytania_class and Wykresy_postepu_Class and
''' its connectionSQL. Needs the SQL Server stand-in on 127.0.0.1:14330 (stubs/sqlserver, started
''' by .ci/run) and an X display (the classes read Forma_podstawowa and show errors in a message
''' box).
''' </summary>
<Collection("Baza danych")>
Public Class DatabaseTests

    ''' <summary>
    ''' Each test works as a user of its own, so rows left by earlier runs do not count.
    ''' </summary>
    Private Shared ReadOnly Losowe As New Random()

    Private Shared Function NowyUzytkownik() As Integer
        Dim id = Losowe.Next(1000000, Integer.MaxValue)
        Main_program.My.MyProject.Forms.Forma_podstawowa.id_uzytkownika = id
        Main_program.My.MyProject.Forms.Forma_podstawowa.data = Today
        Return id
    End Function

    ''' <summary>
    ''' Runs akcja and closes each message box it shows (the code's Catch blocks show one);
    ''' returns the text fields of those boxes.
    ''' </summary>
    Private Shared Function ZamykajKomunikaty(akcja As Action) As List(Of String)
        Dim teksty As New List(Of String)
        Dim zegar As New Timer With {.Interval = 300}
        AddHandler zegar.Tick, Sub()
                                   For Each okno In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       teksty.Add(String.Join(vbLf, okno.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                                           Where(Function(p) p.FieldType Is GetType(String)).Select(Function(p) CStr(p.GetValue(okno)))))
                                       okno.Close()
                                   Next
                               End Sub
        zegar.Start()
        Try
            akcja()
        Finally
            zegar.Stop()
            zegar.Dispose()
        End Try
        Return teksty
    End Function

    <Fact>
    Public Sub ReadingSpeedResultWithoutComprehensionIsNotSaved()
        NowyUzytkownik()
        Dim szybkosc As New Szybkosc_czytania_class
        Dim daty As New List(Of Date)
        Dim najnowsza As Date
        Dim snm = 300
        Dim komunikaty = ZamykajKomunikaty(Sub()
                                               szybkosc.na_exicie(snm, "SzybkoscCzytania_tydzien2", 0)
                                               szybkosc.na_loadzie("SzybkoscCzytania_tydzien2", daty, najnowsza)
                                           End Sub)
        Assert.Empty(komunikaty)
        Assert.Empty(daty)
    End Sub

    <Fact>
    Public Sub ExerciseKeepsTheDaysBestScoreInOneRow()
        NowyUzytkownik()
        Dim wykresy As New Wykresy_postepu_Class
        Dim daty As New List(Of Date), punkty As New List(Of Integer), poziomy As New List(Of Integer)
        Dim najnowsza As Date, poziom As Integer, najwiecej As Integer
        Dim komunikaty = ZamykajKomunikaty(Sub()
                                               ' No row yet: the first result is inserted.
                                               wykresy.na_exicie(10, najnowsza, "PzT_cwiczenie7", 1)
                                               wykresy.na_loadzie("PzT_cwiczenie7", New List(Of Date), najnowsza, poziom)
                                               ' Today's row exists: a higher score replaces it, a lower one does not.
                                               wykresy.na_exicie(30, najnowsza, "PzT_cwiczenie7", 3)
                                               wykresy.na_exicie(20, najnowsza, "PzT_cwiczenie7", 2)
                                               wykresy.polaczeniePunktyPoziomy("PzT_cwiczenie7", daty, punkty, poziomy, najwiecej)
                                           End Sub)
        Assert.Empty(komunikaty)
        Assert.Equal({Today}, daty.Select(Function(d) d.Date))
        Assert.Equal({30}, punkty)
        Assert.Equal({3}, poziomy)
        Assert.Equal(30, najwiecej)
        Assert.Equal(30, wykresy.MaksymalnaIloscPkt("PzT_cwiczenie7"))
    End Sub

    <Fact>
    Public Sub SqlErrorIsShownAndTheConnectionClosedInTheCatchBlock()
        NowyUzytkownik()
        Dim wykresy As New Wykresy_postepu_Class
        Dim daty As New List(Of Date), punkty As New List(Of Integer)
        Dim najwiecej = -1
        Dim komunikaty = ZamykajKomunikaty(Sub() wykresy.polaczenie2("tabela_ktorej_nie_ma", daty, punkty, najwiecej))
        ' The Catch block closed the connection, showed the error and let the method end normally.
        Assert.Single(komunikaty)
        Assert.Equal(ConnectionState.Closed, polaczenie_bazy_danych.connectionSQL.State)
        Assert.Empty(daty)
        Assert.Equal(-1, najwiecej)
    End Sub

End Class
