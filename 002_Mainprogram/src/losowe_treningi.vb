''' <summary>
''' Random training. Losuj draws one exercise from each of LosowyTrening_Class's four sets, in
''' random order; Nastepne shows the dialog of the next one in Panel3_nieRes. The exercise, when it
''' ends, adds its points to punkty_suma, ListaPunktow and najlepszeWyniki and enables PictureBox2,
''' which hands on to the next. After the last one the total is saved in Trening_losowy.
''' </summary>
Public Class losowe_treningi
    Public punkty_suma As Integer = 0
    Public ListaPunktow As New List(Of Integer)
    Public najlepszeWyniki As New List(Of Integer)

    ' The exercises, one instance each, which their dialogs place in Panel3_nieRes and start.
    ' Set 1, memory.
    Public TechnikiPamieciowe_zapamietywanieCiagow As New dzien3_zapamietywanieciagow
    Public TechnikiPamieciowe_kwadratyPamieciowe As New dzien1_zadanie5
    Public TechnikiPamieciowe_liczenieWPamieci As New dzien2_liczeniewPamieci
    Public TechnikiPamieciowe_UkladanieObrazkow As New dzien1_zadanie1
    Public TechnikiPamieciowe_KolejnoscElementow As New KolejnoscElementow_cwiczenie
    Public TechnikiPamieciowe_memory As New TechnikiPamieciowe_memory
    Public TechnikiPamieciowe_ZapamietywanieKart As New ZapamietywanieKart_cwiczenie
    Public TechnikiPamieciowe_zapamietywanieLiczb As New cwiczenie_zapamietywanieLiczb
    ' Set 2, mental training.
    Public TreningMentalny_GraWkolory As New dzien6_graWkolory
    Public TreningMentalny_podobienstwa As New dzien5_podobienstwa
    Public TreningMentalny_kostki As New dzien1_zadanie6
    Public TreningMentalny_NowyWkolekcji As New Cwiczenie_nowyWkolekcji
    Public TreningMentalny_rodzajdzialaniaMatematycznego As New Forma_dzialania_matematyczne_rodzajDzialania
    Public TreningMentalny_dopasowanie As New Dopasowanie_cwiczenieLosowe
    Public TreningMentalny_strzalki As New strzalki_gra
    ' Set 3, field of view.
    Public PoszerzaniePolaWidzenia_literyPoszerzone_stare As New dzien1_zadanie2
    Public PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara As New literyWdwuchWierszach
    Public PoszerzaniePolaWidzenia_literyNaOkregu As New cwiczenie_literyNaOkregu
    Public PoszerzaniePolaWidzenie_Rozszerzoneslowa As New dzien1_zadanie3
    Public PoszerzaniePolaWidzenia_3SlowaRozszerz_stara As New dzien1_zadanie4
    Public PoszerzaniePolaWidzenia_tekstZlinia_stare As New Tekst_z_linia_stary
    ' Set 4, work with text.
    Public PracaZtekstem_szukanieSlow As New dzien2_szukanieslow
    Public PracaZtekstem_rozszerzoneSlowa As New dzien5_rozszerzoneslowa
    Public PracaZtekstem_tekstPodzielony As New dzien1_zadanie3_nw
    Public PracaZTekstem_SlowoObrazek As New SlowoObrazek_cwiczenie
    Public PracaZtekstem_szukaniePrzedrostkow As New dzien3_szukanieprzedrostkow_forma
    Public PracaZTekstem_RozsypaneSlowa As New cwiczenie_RozsypaneSlowa
    Public PracaZTekstem_dopasowywanieslow As New dzien4_dopasowywanieSlow
    Public PracaZTekstem_listySlow As New PZT_listyslowDoZapamietania_cw

    ' The standalone exercise forms, hosted non-top-level; their Start hides their own buttons and
    ' they report their points through losowe_dialog_baza.ZglosWynik.
    Public TechnikiPamieciowe_ZapamietywanieZnaczkow As New zapamietywanie_przedmiotow With {.TopLevel = False}
    Public TechnikiPamieciowe_PolozenieKart As New KartyPamieciowaGra_forma With {.TopLevel = False}
    Public NeuronGame As New neuron With {.TopLevel = False}
    Public TreningMentalny_wiekszeMniejsze As New trening_mentalny_cwiczenie2 With {.TopLevel = False}
    Public TreningMentalny_OdnajdowanieLiter As New OdnajdowanieLiter With {.TopLevel = False}
    Public TreningMentalny_Segregacja As New segregacja With {.TopLevel = False}

    ''' <summary>
    ''' The numer values of each set (index zestaw - 1) that Losuj may draw: every branch of
    ''' LosowyTrening_Class.WybierzGre.
    ''' </summary>
    Public Shared ReadOnly DoWylosowania As Integer()() = {
        New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8},
        New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11},
        New Integer() {0, 1, 2, 3, 4, 5},
        New Integer() {0, 1, 2, 3, 4, 5, 6, 7}}

    ''' <summary>
    ''' The drawn exercises: X is the set (zestaw) and Y the exercise in it (numer).
    ''' </summary>
    Public wylosowane As New List(Of Point)
    ''' <summary>
    ''' How many of wylosowane have been shown.
    ''' </summary>
    Public aktualne As Integer = 0

    Dim LosowyTrening_Class As New LosowyTrening_Class
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class

    ''' <summary>
    ''' One exercise from each set, the sets in random order.
    ''' </summary>
    Public Sub Losuj(los As Random)
        wylosowane.Clear()
        aktualne = 0
        Dim zestawy As New List(Of Integer)({1, 2, 3, 4})
        While zestawy.Count > 0
            Dim i As Integer = los.Next(zestawy.Count)
            Dim numery As Integer() = DoWylosowania(zestawy(i) - 1)
            wylosowane.Add(New Point(zestawy(i), numery(los.Next(numery.Length))))
            zestawy.RemoveAt(i)
        End While
    End Sub

    ''' <summary>
    ''' Shows the dialog of the next drawn exercise, or ends the training after the last.
    ''' </summary>
    Public Sub Nastepne()
        PictureBox2.Enabled = False
        PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
        If aktualne < wylosowane.Count Then
            LosowyTrening_Class.WybierzGre(wylosowane(aktualne).X, wylosowane(aktualne).Y)
            aktualne += 1
            Label4.Text = "Ćwiczenie " & aktualne & " z " & wylosowane.Count
        Else
            Koniec()
        End If
    End Sub

    ''' <summary>
    ''' Saves the total, with the number of exercises as the level, and shows the summary.
    ''' </summary>
    Public Sub Koniec()
        Dim daty As New List(Of Date)
        Dim data_najwiekszaZBazy As Date
        Dim poziommax As Integer = 0
        Wykresy_postepu_Class.na_loadzie("Trening_losowy", daty, data_najwiekszaZBazy, poziommax)
        Wykresy_postepu_Class.na_exicie(punkty_suma, data_najwiekszaZBazy, "Trening_losowy", wylosowane.Count)

        Panel3_nieRes.Controls.Clear()
        Dim podsumowanie As New Label
        podsumowanie.Font = New Font("Microsoft Sans Serif", 15.75!, FontStyle.Bold)
        podsumowanie.ForeColor = Color.FromArgb(85, 164, 235)
        podsumowanie.AutoSize = True
        podsumowanie.Location = New Point(40, 40)
        podsumowanie.Text = "Koniec treningu. Suma punktów: " & punkty_suma
        For i = 0 To ListaPunktow.Count - 1
            podsumowanie.Text &= vbCrLf & "Ćwiczenie " & (i + 1) & ": " & ListaPunktow(i)
            If i < najlepszeWyniki.Count Then podsumowanie.Text &= " (rekord: " & najlepszeWyniki(i) & ")"
        Next
        Panel3_nieRes.Controls.Add(podsumowanie)
        Label4.Text = ""
    End Sub

    Private Sub losowe_treningi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Parent IsNot Nothing Then Me.Dock = DockStyle.Fill
        Me.BringToFront()
        Losuj(New Random)
        Nastepne()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Nastepne()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.Close()
        Forma_podstawowa.odblokuj()
    End Sub
End Class
