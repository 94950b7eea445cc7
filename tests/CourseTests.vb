Imports System.Reflection
Imports System.Data.SqlClient
Imports Main_program

''' <summary>
''' The 30-day course (job 3): a day form runs its tasks in order, sums their points, saves the day
''' as done in its week table, and the next day becomes available. The exercises report to the
''' program's default form instances (My.Forms), so the tests take those too. They need the
''' database stand-in on 127.0.0.1:14330.
''' </summary>
Public Class CourseTests

    Private Shared Function Domyslna(nazwa As String) As Object
        Dim myProject As Type = GetType(DzienneCwiczenia_class).Assembly.GetType("Main_program.My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        Return forms.GetType().GetProperty(nazwa).GetValue(forms)
    End Function

    Private Shared Sub Uzytkownik(id As Integer)
        Dim glowna As Object = Domyslna("Forma_podstawowa")
        glowna.id_uzytkownika = id
        glowna.data = Date.Today
    End Sub

    Private Shared Function Flaga(tabela As String, kolumna As String, id As Integer) As Boolean
        Try
            connectionSQL.Open()
            Dim cmd As New SqlCommand("select " & kolumna & " from " & tabela & " where Id_Uzytkownika = @id", connectionSQL)
            cmd.Parameters.Add(New SqlParameter("@id", id))
            Dim wynik As Object = cmd.ExecuteScalar()
            Return wynik IsNot Nothing AndAlso Not IsDBNull(wynik) AndAlso CBool(wynik)
        Finally
            connectionSQL.Close()
        End Try
    End Function

    ''' <summary>
    ''' Day 2 from its first task to its end: each task reports its points the way the exercises
    ''' do (sum, list, "next" on), the day's "next" button places the following task, and after the
    ''' last one the day is saved and day 3 opens.
    ''' </summary>
    <Fact>
    Public Sub Dzien_SumujePunktyZapisujeIOdblokowujeNastepny()
        Uzytkownik(7301)
        Dim dzienne As New DzienneCwiczenia_class
        dzienne.OtworzKurs()
        Assert.True(dzienne.DzienDostepny(1))
        Assert.False(dzienne.DzienDostepny(3))

        Dim dzien As dzien2 = CType(Domyslna("dzien2"), dzien2)
        Dim punkty() As Integer = {5, 0, 12, 7, 3, 9, 4}
        For Each p In punkty
            dzien.punkty_suma += p
            dzien.ListaPunktow.Add(p)
            dzien.najlepszeWyniki.Add(p)
            dzien.Label3.Text = dzien.punkty_suma
            dzien.PictureBox2.Enabled = True
            dzien.NastepnyKrok()
            Assert.False(dzien.PictureBox2.Enabled)
        Next
        Assert.Same(dzien.dzien2_zadanie8, dzien.Panel3_nieRes.Controls(0))

        ' The last task's points, then the end of the day.
        dzien.punkty_suma += 10
        dzien.ListaPunktow.Add(10)
        dzien.najlepszeWyniki.Add(10)
        dzien.NastepnyKrok()

        Assert.Equal(50, dzien.punkty_suma)
        Assert.Equal("50", dzien.Label3.Text)
        Assert.Contains("Razem: 50 pkt", dzien.Panel3_nieRes.Controls(0).Controls(0).Text)
        Assert.True(dzienne.DniUkonczone(1)(1))
        Assert.True(dzienne.DzienDostepny(3))
        Assert.False(dzienne.DzienDostepny(4))
        dzien.Dispose()
    End Sub

    ''' <summary>
    ''' The fifth day of a week opens the next week's reading test and days; four days do not.
    ''' </summary>
    <Fact>
    Public Sub PiatyDzienTygodnia_OtwieraNastepnyTydzien()
        Uzytkownik(7302)
        Dim dzienne As New DzienneCwiczenia_class
        dzienne.OtworzKurs()
        For n = 1 To 4
            dzienne.ZapiszDzien(n)
        Next
        Assert.False(Flaga("tygodnie_kontroler", "sc2", 7302))
        Assert.False(Flaga("szybkoscCzytania_kontroler", "sc2", 7302))

        dzienne.ZapiszDzien(5)

        Assert.True(Flaga("tygodnie_kontroler", "sc2", 7302))
        Assert.True(Flaga("szybkoscCzytania_kontroler", "sc2", 7302))
        Assert.True(dzienne.DzienDostepny(6))
        Assert.False(dzienne.DzienDostepny(7))
    End Sub

    <Theory>
    <InlineData(1, 1)>
    <InlineData(2, 1)>
    <InlineData(10, 5)>
    <InlineData(13, 6)>
    <InlineData(17, 7)>
    <InlineData(22, 8)>
    <InlineData(28, 9)>
    <InlineData(30, 10)>
    Public Sub PoziomDnia_RosnieZDniami(numer As Integer, poziom As Integer)
        Assert.Equal(poziom, DzienneCwiczenia_class.PoziomDnia(numer))
    End Sub

    ''' <summary>
    ''' Day 1 ends with the week's reading, which starts from the last measured speed; a new user
    ''' who has not taken the reading test yet gets it at 0 words a minute instead of a failed load.
    ''' </summary>
    <Fact>
    Public Sub CzytankaDnia1_BezTestuSzybkosci_StartujeOdZera()
        Uzytkownik(7303)
        Dim okno As New Form With {.Size = New Size(1280, 800)}
        okno.Show()
        Dim czytanka As New Tydzien1_czytanka With {.TopLevel = False}
        okno.Controls.Add(czytanka)
        czytanka.Show()

        Assert.False(czytanka.IsDisposed)
        Assert.Equal("0 słów/minute", czytanka.Label4.Text)
        okno.Dispose()
    End Sub
End Class
