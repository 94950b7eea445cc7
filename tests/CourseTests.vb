Imports System.Reflection
Imports Main_program

''' <summary>
''' The 30-day course (job 3): a day form runs its tasks in order, sums their points, saves the day
''' as done in its week table, and the course menu opens days a week at a time, as checker does.
''' The exercises report to the program's default form instances (My.Forms), so the tests take
''' those too. They need the database stand-in on 127.0.0.1:14330.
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

    ''' <summary>
    ''' A new user, signed in through Forma_logowania; returns the course menu with no day open.
    ''' </summary>
    Private Shared Function NowyUzytkownik() As cwicz
        Assert.Equal("", New Forma_logowania().UtworzUzytkownika("Kurs" & Guid.NewGuid().ToString("N").Substring(0, 8)))
        Domyslna("Forma_podstawowa").data = Date.Today
        Dim kurs As cwicz = Domyslna("Menu_glowne").cwicz
        For Each panel In {kurs.Panel3, kurs.Panel7, kurs.Panel8, kurs.Panel9, kurs.Panel10, kurs.Panel14}
            panel.Enabled = False
        Next
        Return kurs
    End Function

    ''' <summary>
    ''' Day 2 from its first task to its end: each task reports its points the way the exercises
    ''' do (sum, list, "next" on), the day's "next" button places the following task, and after the
    ''' last one the day is saved: the course menu shows its date.
    ''' </summary>
    <Fact>
    Public Sub Dzien_SumujePunktyIZapisujeDzien()
        Dim kurs As cwicz = NowyUzytkownik()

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
        kurs.Refresh_form()
        Assert.Equal(Today.ToString().Substring(0, 10), kurs.Label258.Text)
        dzien.Dispose()
    End Sub

    ''' <summary>
    ''' A new user has the whole first week and its reading test open; the fifth day of a week
    ''' opens the next week's reading test and days, four days do not.
    ''' </summary>
    <Fact>
    Public Sub PiatyDzienTygodnia_OtwieraNastepnyTydzien()
        Dim kurs As cwicz = NowyUzytkownik()
        kurs.Refresh_form()
        Assert.True(kurs.Panel3.Enabled AndAlso kurs.Panel7.Enabled AndAlso kurs.Panel8.Enabled)

        Dim dzienne As New DzienneCwiczenia_class
        For n = 1 To 4
            dzienne.ZapiszDzien(n)
        Next
        kurs.Refresh_form()
        Assert.False(kurs.Panel9.Enabled OrElse kurs.Panel10.Enabled)

        dzienne.ZapiszDzien(5)
        kurs.Refresh_form()
        Assert.True(kurs.Panel9.Enabled AndAlso kurs.Panel10.Enabled AndAlso kurs.Panel14.Enabled)
    End Sub

    ''' <summary>
    ''' A second day in one session starts its eye exercise afresh: the first day's one, run to its
    ''' end (it hands over to the day's first task and closes), is not shown again finished.
    ''' </summary>
    <Fact>
    Public Sub DrugiDzien_ZaczynaCwiczenieOczuOdNowa()
        Uzytkownik(7304)
        Dim okno As New Form With {.Size = New Size(1280, 800)}
        okno.Show()
        Dim prywatne As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        For Each nazwa In {"dzien1", "dzien2"}
            Dim dzien As dzien_baza = CType(Domyslna(nazwa), dzien_baza)
            dzien.TopLevel = False
            okno.Controls.Add(dzien)
            dzien.Show()
            GetType(dzien_baza).GetMethod("PictureBox6_Click", prywatne).Invoke(dzien, {Nothing, EventArgs.Empty})
            Dim oczy As cwiczenie_oczu = CType(dzien.Panel3_nieRes.Controls(0), cwiczenie_oczu)
            Assert.True(oczy.Panel1.Visible AndAlso oczy.Enabled)

            ' Its start button, then its last tick.
            oczy.Button1.PerformClick()
            oczy.Timer1.Interval = 255
            GetType(cwiczenie_oczu).GetField("licznikOstateczny", prywatne).SetValue(oczy, 149)
            GetType(cwiczenie_oczu).GetMethod("Timer1_Tick", prywatne).Invoke(oczy, {Nothing, EventArgs.Empty})
            Assert.DoesNotContain(oczy, dzien.Panel3_nieRes.Controls.Cast(Of Control))
            dzien.Close()
        Next
        okno.Dispose()
    End Sub

    ''' <summary>
    ''' Day 1 ends with the week's reading, which starts from the last measured speed; a new user
    ''' who has not taken the reading test yet gets it at 0 words a minute instead of a failed load,
    ''' and the reading runs to the end of the text.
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

        ' The reveal, tick by tick, runs to the end of the week's text: the last page is shown.
        czytanka.TimeroweBudowanieStrony(0)
        For krok = 1 To 3000
            Dim zegar As String = If(czytanka.Timer3.Enabled, "Timer3_Tick", "Timer2_Tick")
            GetType(Tydzien1_czytanka).GetMethod(zegar, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(czytanka, {Nothing, EventArgs.Empty})
        Next
        czytanka.Timer3.Stop()
        Dim strony As String() = czytanka.Label3.Text.Split("/"c)
        Assert.Equal(strony(1).Trim, strony(0).Trim)
        okno.Dispose()
    End Sub

    Private Shared Function Pole(obj As Object, nazwa As String) As Object
        Return obj.GetType().GetField(nazwa, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    ''' <summary>A shown 1280x800 window holding the task, as a day form holds it.</summary>
    Private Shared Function Gospodarz(zad As Control) As Form
        Dim okno As New Form With {.Size = New Size(1280, 800)}
        okno.Show()
        okno.Controls.Add(zad)
        Return okno
    End Function

    Private Shared Sub Wywolaj(obj As Object, metoda As String, ParamArray argumenty() As Object)
        obj.GetType().GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(obj, argumenty)
    End Sub

    ''' <summary>
    ''' Day 1, task 1: after a round with misplaced pictures the next round's memorise view draws
    ''' no red frames.
    ''' </summary>
    <Fact>
    Public Sub Dzien1Zadanie1_PoPomylce_NastepnaRundaBezCzerwonychRamek()
        Dim zad As New dzien1_zadanie1
        Dim okno As Form = Gospodarz(zad)
        zad.start(1)
        zad.Timer1.Stop()
        ' Every picture is put 100 px off its place, so each one is a miss.
        For i = 0 To zad.glo.figgeoLocation.Count - 1
            Dim r = zad.glo.figgeoLocation_nieruchome(i)
            zad.glo.figgeoLocation(i) = New Rectangle(r.X + 100, r.Y + 100, r.Width, r.Height)
        Next
        Wywolaj(zad, "Button2_Click", Nothing, EventArgs.Empty)
        Assert.True(CBool(Pole(zad, "czerwone")))
        Wywolaj(zad, "Timer2_Tick", Nothing, EventArgs.Empty)
        Assert.False(CBool(Pole(zad, "czerwone")))
        zad.Timer1.Stop()
        okno.Dispose()
    End Sub

    ''' <summary>
    ''' Day 1, task 3: a "yes" frees the old words, and the next round's curtain still works.
    ''' </summary>
    <Fact>
    Public Sub Dzien1Zadanie3_KolejnaRunda_ZwalniaSlowaIZaslaniaDalej()
        Dim zad As New dzien1_zadanie3
        Dim okno As Form = Gospodarz(zad)
        zad.start(1)
        For i = 1 To 5
            Wywolaj(zad, "Timer2_Tick", Nothing, EventArgs.Empty)
        Next
        zad.Refresh_me()
        Dim stare As TableLayoutPanel = zad.Panel3.Controls.OfType(Of TableLayoutPanel)().Single()
        Wywolaj(zad, "ButtonTak_Click", Nothing, EventArgs.Empty)
        Assert.True(stare.IsDisposed)
        For i = 1 To 5
            Wywolaj(zad, "Timer2_Tick", Nothing, EventArgs.Empty)
        Next
        Dim migotek As Panel = Pole(Pole(zad, "zaslonka_2"), "migotek")
        Assert.False(migotek.IsDisposed)
        Assert.Same(zad.Panel3, migotek.Parent)
        zad.Timer1.Stop()
        okno.Dispose()
    End Sub

    ''' <summary>
    ''' Day 1, task 4: "no" after the third round hides the question and gives a new round at the
    ''' same level, with that level's points.
    ''' </summary>
    <Fact>
    Public Sub Dzien1Zadanie4_OdpowiedzNie_ChowaPytanieIDajeNowaRunde()
        Dim zad As New dzien1_zadanie4
        Dim okno As Form = Gospodarz(zad)
        zad.start(1)
        For i = 1 To 3
            zad.Refresh_me()
        Next
        Dim pytanie As Panel = Pole(zad, "panel_odpowiedzi")
        Assert.True(pytanie.Visible)
        Dim punkty As Integer = CInt(zad.Label2.Text)
        Wywolaj(zad, "ButtonNie_Click", Nothing, EventArgs.Empty)
        Assert.False(pytanie.Visible)
        Assert.Equal(punkty + 2, CInt(zad.Label2.Text))
        Assert.True(zad.Panel3.Visible)
        zad.Timer1.Stop()
        zad.Timer2.Stop()
        okno.Dispose()
    End Sub

    ''' <summary>
    ''' Day 5, extended words: the second round's curtain shows its "Punkty:" caption again.
    ''' </summary>
    <Fact>
    Public Sub Dzien5RozszerzoneSlowa_DrugaRunda_MaPodpisPunktow()
        Dim zad As New dzien5_rozszerzoneslowa
        Dim okno As Form = Gospodarz(zad)
        zad.Start(1)
        Wywolaj(zad, "Timer2_Tick", Nothing, EventArgs.Empty)
        Wywolaj(zad, "Timer2_Tick", Nothing, EventArgs.Empty)
        zad.refresf_pan(False)
        Wywolaj(zad, "Timer2_Tick", Nothing, EventArgs.Empty)
        Dim zaslonka As Object = Pole(zad, "rozszerzone_slowa_zaslonka_class")
        Dim pasek As TableLayoutPanel = Pole(zaslonka, "_TableLayoutPanel2")
        Assert.Equal("Punkty:", pasek.GetControlFromPosition(1, 0).Text)
        Assert.False(CType(Pole(zaslonka, "migotek"), Panel).IsDisposed)
        zad.Timer1.Stop()
        zad.Timer2.Stop()
        okno.Dispose()
    End Sub

    ''' <summary>
    ''' The eye exercise with its most circles (20 after the first) on a day-sized panel places
    ''' them all, and no two of them overlap.
    ''' </summary>
    <Fact>
    Public Sub CwiczenieOczu_DwadziesciaOkregow_NieNachodzaNaSiebie()
        Dim oczy As New cwiczenie_oczu With {.TopLevel = False, .FormBorderStyle = FormBorderStyle.None, .Size = New Size(1100, 604)}
        Dim okno As Form = Gospodarz(oczy)
        oczy.Show()
        oczy.NumericUpDown1.Value = 20
        oczy.Button1.PerformClick()
        oczy.Timer1.Stop()
        Dim kola As List(Of ShapedPanel) = Pole(oczy, "listaKwadratow")
        Assert.Equal(21, kola.Count)
        For a = 0 To kola.Count - 1
            For b = a + 1 To kola.Count - 1
                Assert.False(kola(a).Bounds.IntersectsWith(kola(b).Bounds), "circles " & a & " and " & b & " overlap")
            Next
        Next
        okno.Dispose()
    End Sub

    ''' <summary>
    ''' The pair check of the days' letter pairs (PPW_cwiczenie1_nw): a letter typed in place of
    ''' another is wrong, also when it is the plain form of an accented letter already typed right,
    ''' and so is an answer with an extra character; the pair typed in any order is right.
    ''' </summary>
    <Fact>
    Public Sub SprawdzeniePary_ZlaLubNadmiarowaLitera_JestBledna()
        Dim cwiczenie As New PPW_cwiczenie1_nw
        cwiczenie.listaL.Add("Ą")
        cwiczenie.listaR.Add("B")
        Dim odpowiedz As New TextBox

        For Each zla In {"ĄA", "ĄBC"}
            odpowiedz.Text = zla
            cwiczenie.checker(odpowiedz, 10, 0)
            Assert.Equal(Color.Tomato, odpowiedz.BackColor)
        Next
        Assert.Equal(0.0, cwiczenie.punkty)

        odpowiedz.Text = "BĄ"
        cwiczenie.checker(odpowiedz, 10, 0)
        Assert.Equal(Color.GreenYellow, odpowiedz.BackColor)
        Assert.Equal(1.0, cwiczenie.punkty)
    End Sub
End Class
