''' <summary>
''' The assistant's settings: edits Form1's public settings, saves them to data\asystent.cfg
''' through Form1's own writer, and offers Form1's factory reset.
''' </summary>
Public Class Ustawienia
    ''' <summary>
    ''' Fonts picked in this dialog wait here until Zapisz hands them to Form1, so closing with
    ''' Anuluj leaves Form1's fonts untouched.
    ''' </summary>
    Private czcionka As Font
    Private czcionkaKolumny As Font

    ''' <summary>
    ''' The controls are filled each time the form loads, so every opening starts from Form1's
    ''' current values, not from edits left over from an earlier opening.
    ''' </summary>
    Private Sub Ustawienia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Wczytaj()
    End Sub

    ''' <summary>
    ''' Shows Form1's current values in the controls.
    ''' </summary>
    Private Sub Wczytaj()
        ButtonKolorTla.BackColor = Form1.kolorTla
        ButtonKolorTekstu.BackColor = Form1.kolorTekstu
        ButtonKolorKropki.BackColor = Form1.kolorKropki
        ButtonKolorLitery.BackColor = Form1.kolor1wszejLitery
        ' Setting a NumericUpDown's Value outside its Minimum..Maximum throws
        ' ArgumentOutOfRangeException, so each Form1 value must fit its control's limits.
        NumericInterwal.Value = Form1.interwal
        NumericIloscSlow.Value = Form1.iloscSlow
        NumericWielkoscKropki.Value = Form1.wielkoscKropki
        NumericRodzajKropki.Value = Form1.rodzajkropki
        czcionka = Form1.PublicFont
        czcionkaKolumny = Form1.PublicFontKolumna
        ' The font buttons show the font as name and size, for example "Arial 12", because the
        ' Font objects themselves are kept in the fields.
        ButtonCzcionka.Text = czcionka.Name & " " & czcionka.Size
        ButtonCzcionkaKolumny.Text = czcionkaKolumny.Name & " " & czcionkaKolumny.Size
        NumericWysokosc.Value = Form1.wysokoscTah
        NumericSzerokosc.Value = Form1.readerwidth
        CheckBoxKolumna.Checked = Form1.kolumnajakopierwsza
        NumericKolumna.Value = Form1.kolumna
        NumericWysrodkowanie.Value = Form1.wysrodkowanie
        NumericPodswietlajLitery.Value = Form1.PodswietlajSlowaLiterowe
        NumericPodswietlajIlosc.Value = Form1.PodswietlajIloscSlow
    End Sub

    Private Sub Kolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKolorTla.Click, ButtonKolorTekstu.Click, ButtonKolorKropki.Click, ButtonKolorLitery.Click
        ' The four colour buttons share this handler, and each button's BackColor is the only
        ' place its colour is kept until Zapisz reads it back. Cancelling the dialog leaves the
        ' colour as it was.
        Dim przycisk As Button = sender
        ColorDialog1.Color = przycisk.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then przycisk.BackColor = ColorDialog1.Color
    End Sub

    Private Sub ButtonCzcionka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCzcionka.Click
        ' The dialog opens on the current choice, and the field changes only on OK.
        FontDialog1.Font = czcionka
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            czcionka = FontDialog1.Font
            ButtonCzcionka.Text = czcionka.Name & " " & czcionka.Size
        End If
    End Sub

    Private Sub ButtonCzcionkaKolumny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCzcionkaKolumny.Click
        FontDialog1.Font = czcionkaKolumny
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            czcionkaKolumny = FontDialog1.Font
            ButtonCzcionkaKolumny.Text = czcionkaKolumny.Name & " " & czcionkaKolumny.Size
        End If
    End Sub

    Private Sub ButtonZapisz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZapisz.Click
        Form1.kolorTla = ButtonKolorTla.BackColor
        Form1.kolorTekstu = ButtonKolorTekstu.BackColor
        Form1.kolorKropki = ButtonKolorKropki.BackColor
        Form1.kolor1wszejLitery = ButtonKolorLitery.BackColor
        Form1.interwal = NumericInterwal.Value
        Form1.iloscSlow = NumericIloscSlow.Value
        Form1.wielkoscKropki = NumericWielkoscKropki.Value
        Form1.rodzajkropki = NumericRodzajKropki.Value
        Form1.PublicFont = czcionka
        Form1.PublicFontKolumna = czcionkaKolumny
        Form1.wysokoscTah = NumericWysokosc.Value
        Form1.readerwidth = NumericSzerokosc.Value
        Form1.kolumnajakopierwsza = CheckBoxKolumna.Checked
        Form1.kolumna = NumericKolumna.Value
        Form1.wysrodkowanie = NumericWysrodkowanie.Value
        Form1.PodswietlajSlowaLiterowe = NumericPodswietlajLitery.Value
        Form1.PodswietlajIloscSlow = NumericPodswietlajIlosc.Value
        ' Every Form1 field is assigned before tworzNowyPlik runs, so the file is written with the
        ' new values.
        Form1.tworzNowyPlik()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Factory reset the way Form1's loader does it for a damaged file: the file is deleted and the
    ''' defaults are written and read back.
    ''' </summary>
    Private Sub ButtonFabryczne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFabryczne.Click
        ' Deleting a file that is not there raises no error, so the reset also works when no
        ' settings file exists yet.
        IO.File.Delete(My.Application.Info.DirectoryPath & "\data\asystent.cfg")
        Form1.UstawieniaFabryczne()
        ' The controls are reloaded from the defaults, and the form stays open. Any unsaved edits
        ' in it are dropped.
        Wczytaj()
    End Sub

    Private Sub ButtonAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnuluj.Click
        Me.Close()
    End Sub
End Class
