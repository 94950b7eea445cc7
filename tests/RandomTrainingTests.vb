Imports System.Reflection
Imports Main_program

''' <summary>
''' Random training (job 4): the draw of losowe_treningi, the hand-on from one exercise's dialog to
''' the next through LosowyTrening_Class, and the saved total. LosowyTrening_Class and the exercises
''' work on the program's default form instances, so the tests take those (My.Forms) too.
''' </summary>
Public Class RandomTrainingTests

    Private Shared Function Domyslna(nazwa As String) As Object
        Dim myProject As Type = GetType(LosowyTrening_Class).Assembly.GetType("Main_program.My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        Return forms.GetType().GetProperty(nazwa).GetValue(forms)
    End Function

    <Fact>
    Public Sub Losuj_BierzePoJednymCwiczeniuZKazdegoZestawu_KazdeMozeWypasc()
        Dim trening As losowe_treningi = CType(Domyslna("losowe_treningi"), losowe_treningi)
        Dim wypadly As New HashSet(Of Point)
        For ziarno = 0 To 199
            trening.Losuj(New Random(ziarno))
            Assert.Equal(4, trening.wylosowane.Count)
            Assert.Equal(New Integer() {1, 2, 3, 4}, trening.wylosowane.Select(Function(p) p.X).OrderBy(Function(z) z).ToArray())
            For Each p In trening.wylosowane
                Assert.Contains(p.Y, losowe_treningi.DoWylosowania(p.X - 1))
                wypadly.Add(p)
            Next
        Next
        Assert.Equal(0, trening.aktualne)
        ' Every branch of LosowyTrening_Class.WybierzGre is drawn, the six standalone exercise forms
        ' (symbols, card spread, neuron, greater/less, letters, sorting) too.
        Assert.Equal(9 + 12 + 6 + 8, wypadly.Count)
    End Sub

    <Fact>
    Public Sub Nastepne_PokazujeDialogKolejnegoCwiczenia_PoPunktachPoprzedniego()
        Dim trening As losowe_treningi = CType(Domyslna("losowe_treningi"), losowe_treningi)
        trening.wylosowane.Clear()
        trening.wylosowane.Add(New Point(2, 2))
        trening.wylosowane.Add(New Point(4, 6))
        trening.aktualne = 0

        trening.Nastepne()
        Assert.Equal(1, trening.Panel3_nieRes.Controls.Count)
        Assert.IsType(Of GraWkolory_cwiczenia)(trening.Panel3_nieRes.Controls(0))
        Assert.False(trening.PictureBox2.Enabled)

        ' What an exercise does when it ends: its points, then "next" is on.
        trening.punkty_suma += 7
        trening.ListaPunktow.Add(7)
        trening.PictureBox2.Enabled = True

        trening.Nastepne()
        Assert.Equal(2, trening.aktualne)
        Assert.Equal(1, trening.Panel3_nieRes.Controls.Count)
        Assert.IsType(Of Dopasowywanieslow)(trening.Panel3_nieRes.Controls(0))
        Assert.False(trening.PictureBox2.Enabled)
        Assert.Equal(7, trening.punkty_suma)
    End Sub

    ''' <summary>
    ''' The sorting board hosted in random training, played to its end through segregacja_Class: the
    ''' points go to random training (not to the standalone form) and "next" is on.
    ''' Needs the database stand-in.
    ''' </summary>
    <Fact>
    Public Sub Segregacja_WLosowym_KoniecGryLiczySieDoTreningu()
        Dim glowna As Object = Domyslna("Forma_podstawowa")
        glowna.id_uzytkownika = 7008
        glowna.data = Date.Today
        Dim trening As losowe_treningi = CType(Domyslna("losowe_treningi"), losowe_treningi)
        trening.Show()
        trening.Panel3_nieRes.Controls.Clear()
        Dim przed As Integer = trening.ListaPunktow.Count
        Dim suma As Integer = trening.punkty_suma
        Dim gra As segregacja = trening.TreningMentalny_Segregacja
        losowe_dialog_baza.DodajDoLosowego(gra)
        gra.Start(1)
        Assert.False(trening.PictureBox2.Enabled)

        Dim plansza As Control = gra.Controls.Find("Panel1", True)(0)
        Dim klik As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each pole In plansza.Controls.OfType(Of Label)().OrderBy(Function(l) CInt(l.Text)).ToList()
            klik.Invoke(pole, {EventArgs.Empty})
        Next

        Assert.Equal(przed + 1, trening.ListaPunktow.Count)
        Assert.True(trening.ListaPunktow.Last() > 0)
        Assert.Equal(suma + trening.ListaPunktow.Last(), trening.punkty_suma)
        Assert.True(trening.PictureBox2.Enabled)
        trening.Hide()
    End Sub

    ''' <summary>
    ''' Needs the database stand-in with the Trening_losowy table.
    ''' </summary>
    <Fact>
    Public Sub Koniec_ZapisujeSumePunktow()
        Dim glowna As Object = Domyslna("Forma_podstawowa")
        glowna.id_uzytkownika = 7007
        glowna.data = Date.Today
        Dim trening As losowe_treningi = CType(Domyslna("losowe_treningi"), losowe_treningi)
        trening.wylosowane.Clear()
        trening.wylosowane.Add(New Point(3, 4))
        trening.aktualne = 1
        trening.punkty_suma = 123

        trening.Nastepne()

        Assert.Equal(123, New Wykresy_postepu_Class().MaksymalnaIloscPkt("Trening_losowy"))
        Assert.Contains("123", trening.Panel3_nieRes.Controls(0).Text)
    End Sub
    ''' <summary>
    ''' Text with a line (Tekst_z_linia_stary), round after round: the cover is laid over the new
    ''' column each time, and after the third round the readability question can be answered,
    ''' though the exercise under it is disabled.
    ''' </summary>
    <Fact>
    Public Sub TekstZLinia_ZaslonaWKazdejRundzie_PytanieDoKlikniecia()
        Dim okno As New Form With {.Size = New Size(1280, 800)}
        okno.Show()
        Dim gra As New Tekst_z_linia_stary
        okno.Controls.Add(gra)
        gra.Show()
        gra.start(1)
        Dim tik As MethodInfo = GetType(Tekst_z_linia_stary).GetMethod("Timer2_Tick", BindingFlags.Instance Or BindingFlags.NonPublic)

        For runda = 1 To 3
            For i = 1 To 5
                tik.Invoke(gra, {Nothing, EventArgs.Empty})
            Next
            Dim zaslona As Control = gra.Panel3_nieRes.Controls.Cast(Of Control)().Single(Function(c) Not TypeOf c Is TableLayoutPanel)
            Assert.False(zaslona.IsDisposed)
            gra.Refresh_me()
        Next

        Dim pytanie As Form = CType(Domyslna("PytanieDoCwiczenia6"), Form)
        Assert.True(pytanie.Visible)
        Assert.True(pytanie.Enabled)
        gra.Timer1.Stop()
        gra.Timer2.Stop()
        okno.Dispose()
    End Sub
End Class
