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
    Public Sub Losuj_BierzePoJednymCwiczeniuZKazdegoZestawu_BezTychBezGospodarza()
        Dim trening As losowe_treningi = CType(Domyslna("losowe_treningi"), losowe_treningi)
        For ziarno = 0 To 199
            trening.Losuj(New Random(ziarno))
            Assert.Equal(4, trening.wylosowane.Count)
            Assert.Equal(New Integer() {1, 2, 3, 4}, trening.wylosowane.Select(Function(p) p.X).OrderBy(Function(z) z).ToArray())
            For Each p In trening.wylosowane
                Assert.Contains(p.Y, losowe_treningi.DoWylosowania(p.X - 1))
            Next
            ' The dialogs whose exercises have no host in random training are never drawn.
            Assert.DoesNotContain(New Point(1, 8), trening.wylosowane)
            Assert.DoesNotContain(New Point(2, 6), trening.wylosowane)
        Next
        Assert.Equal(0, trening.aktualne)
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
End Class
