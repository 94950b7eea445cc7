<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ustawienia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonKolorTla = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonKolorTekstu = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonKolorKropki = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonKolorLitery = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericInterwal = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericIloscSlow = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericWielkoscKropki = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericRodzajKropki = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ButtonCzcionka = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonCzcionkaKolumny = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericWysokosc = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumericSzerokosc = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBoxKolumna = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericKolumna = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericWysrodkowanie = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericPodswietlajLitery = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NumericPodswietlajIlosc = New System.Windows.Forms.NumericUpDown()
        Me.ButtonZapisz = New System.Windows.Forms.Button()
        Me.ButtonFabryczne = New System.Windows.Forms.Button()
        Me.ButtonAnuluj = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Kolor tła"
        '
        'ButtonKolorTla
        '
        Me.ButtonKolorTla.Location = New System.Drawing.Point(200, 12)
        Me.ButtonKolorTla.Name = "ButtonKolorTla"
        Me.ButtonKolorTla.Size = New System.Drawing.Size(150, 23)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Kolor tekstu"
        '
        'ButtonKolorTekstu
        '
        Me.ButtonKolorTekstu.Location = New System.Drawing.Point(200, 40)
        Me.ButtonKolorTekstu.Name = "ButtonKolorTekstu"
        Me.ButtonKolorTekstu.Size = New System.Drawing.Size(150, 23)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Kolor kropki"
        '
        'ButtonKolorKropki
        '
        Me.ButtonKolorKropki.Location = New System.Drawing.Point(200, 68)
        Me.ButtonKolorKropki.Name = "ButtonKolorKropki"
        Me.ButtonKolorKropki.Size = New System.Drawing.Size(150, 23)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Kolor pierwszej litery"
        '
        'ButtonKolorLitery
        '
        Me.ButtonKolorLitery.Location = New System.Drawing.Point(200, 96)
        Me.ButtonKolorLitery.Name = "ButtonKolorLitery"
        Me.ButtonKolorLitery.Size = New System.Drawing.Size(150, 23)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Interwał (ms)"
        '
        'NumericInterwal
        '
        Me.NumericInterwal.Location = New System.Drawing.Point(200, 124)
        Me.NumericInterwal.Name = "NumericInterwal"
        Me.NumericInterwal.Size = New System.Drawing.Size(150, 23)
        Me.NumericInterwal.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericInterwal.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Ilość krótkich słów w grupie"
        '
        'NumericIloscSlow
        '
        Me.NumericIloscSlow.Location = New System.Drawing.Point(200, 152)
        Me.NumericIloscSlow.Name = "NumericIloscSlow"
        Me.NumericIloscSlow.Size = New System.Drawing.Size(150, 23)
        Me.NumericIloscSlow.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericIloscSlow.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Wielkość kropki"
        '
        'NumericWielkoscKropki
        '
        Me.NumericWielkoscKropki.Location = New System.Drawing.Point(200, 180)
        Me.NumericWielkoscKropki.Name = "NumericWielkoscKropki"
        Me.NumericWielkoscKropki.Size = New System.Drawing.Size(150, 23)
        Me.NumericWielkoscKropki.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericWielkoscKropki.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 212)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Rodzaj kropki"
        '
        'NumericRodzajKropki
        '
        Me.NumericRodzajKropki.Location = New System.Drawing.Point(200, 208)
        Me.NumericRodzajKropki.Name = "NumericRodzajKropki"
        Me.NumericRodzajKropki.Size = New System.Drawing.Size(150, 23)
        Me.NumericRodzajKropki.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericRodzajKropki.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Czcionka"
        '
        'ButtonCzcionka
        '
        Me.ButtonCzcionka.Location = New System.Drawing.Point(200, 236)
        Me.ButtonCzcionka.Name = "ButtonCzcionka"
        Me.ButtonCzcionka.Size = New System.Drawing.Size(150, 23)
        Me.ButtonCzcionka.Text = "..."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 268)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Czcionka kolumny"
        '
        'ButtonCzcionkaKolumny
        '
        Me.ButtonCzcionkaKolumny.Location = New System.Drawing.Point(200, 264)
        Me.ButtonCzcionkaKolumny.Name = "ButtonCzcionkaKolumny"
        Me.ButtonCzcionkaKolumny.Size = New System.Drawing.Size(150, 23)
        Me.ButtonCzcionkaKolumny.Text = "..."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Wysokość okna tachistoskopu"
        '
        'NumericWysokosc
        '
        Me.NumericWysokosc.Location = New System.Drawing.Point(200, 292)
        Me.NumericWysokosc.Name = "NumericWysokosc"
        Me.NumericWysokosc.Size = New System.Drawing.Size(150, 23)
        Me.NumericWysokosc.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericWysokosc.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Szerokość czytnika"
        '
        'NumericSzerokosc
        '
        Me.NumericSzerokosc.Location = New System.Drawing.Point(200, 320)
        Me.NumericSzerokosc.Name = "NumericSzerokosc"
        Me.NumericSzerokosc.Size = New System.Drawing.Size(150, 23)
        Me.NumericSzerokosc.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericSzerokosc.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 352)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Kolumna jako pierwsza"
        '
        'CheckBoxKolumna
        '
        Me.CheckBoxKolumna.Location = New System.Drawing.Point(200, 348)
        Me.CheckBoxKolumna.Name = "CheckBoxKolumna"
        Me.CheckBoxKolumna.Size = New System.Drawing.Size(150, 23)
        Me.CheckBoxKolumna.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 380)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Rodzaj kolumny"
        '
        'NumericKolumna
        '
        Me.NumericKolumna.Location = New System.Drawing.Point(200, 376)
        Me.NumericKolumna.Name = "NumericKolumna"
        Me.NumericKolumna.Size = New System.Drawing.Size(150, 23)
        Me.NumericKolumna.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericKolumna.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 408)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Wyśrodkowanie"
        '
        'NumericWysrodkowanie
        '
        Me.NumericWysrodkowanie.Location = New System.Drawing.Point(200, 404)
        Me.NumericWysrodkowanie.Name = "NumericWysrodkowanie"
        Me.NumericWysrodkowanie.Size = New System.Drawing.Size(150, 23)
        Me.NumericWysrodkowanie.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericWysrodkowanie.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 436)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Podświetlaj słowa od liter"
        '
        'NumericPodswietlajLitery
        '
        Me.NumericPodswietlajLitery.Location = New System.Drawing.Point(200, 432)
        Me.NumericPodswietlajLitery.Name = "NumericPodswietlajLitery"
        Me.NumericPodswietlajLitery.Size = New System.Drawing.Size(150, 23)
        Me.NumericPodswietlajLitery.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPodswietlajLitery.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 464)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Podświetlana litera"
        '
        'NumericPodswietlajIlosc
        '
        Me.NumericPodswietlajIlosc.Location = New System.Drawing.Point(200, 460)
        Me.NumericPodswietlajIlosc.Name = "NumericPodswietlajIlosc"
        Me.NumericPodswietlajIlosc.Size = New System.Drawing.Size(150, 23)
        Me.NumericPodswietlajIlosc.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPodswietlajIlosc.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ButtonZapisz
        '
        Me.ButtonZapisz.Location = New System.Drawing.Point(12, 496)
        Me.ButtonZapisz.Name = "ButtonZapisz"
        Me.ButtonZapisz.Size = New System.Drawing.Size(112, 27)
        Me.ButtonZapisz.Text = "Zapisz"
        '
        'ButtonFabryczne
        '
        Me.ButtonFabryczne.Location = New System.Drawing.Point(130, 496)
        Me.ButtonFabryczne.Name = "ButtonFabryczne"
        Me.ButtonFabryczne.Size = New System.Drawing.Size(112, 27)
        Me.ButtonFabryczne.Text = "Ustawienia fabryczne"
        '
        'ButtonAnuluj
        '
        Me.ButtonAnuluj.Location = New System.Drawing.Point(248, 496)
        Me.ButtonAnuluj.Name = "ButtonAnuluj"
        Me.ButtonAnuluj.Size = New System.Drawing.Size(112, 27)
        Me.ButtonAnuluj.Text = "Anuluj"
        '
        'Ustawienia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 536)
        Me.Controls.Add(Me.ButtonKolorTla)
        Me.Controls.Add(Me.ButtonKolorTekstu)
        Me.Controls.Add(Me.ButtonKolorKropki)
        Me.Controls.Add(Me.ButtonKolorLitery)
        Me.Controls.Add(Me.NumericInterwal)
        Me.Controls.Add(Me.NumericIloscSlow)
        Me.Controls.Add(Me.NumericWielkoscKropki)
        Me.Controls.Add(Me.NumericRodzajKropki)
        Me.Controls.Add(Me.ButtonCzcionka)
        Me.Controls.Add(Me.ButtonCzcionkaKolumny)
        Me.Controls.Add(Me.NumericWysokosc)
        Me.Controls.Add(Me.NumericSzerokosc)
        Me.Controls.Add(Me.CheckBoxKolumna)
        Me.Controls.Add(Me.NumericKolumna)
        Me.Controls.Add(Me.NumericWysrodkowanie)
        Me.Controls.Add(Me.NumericPodswietlajLitery)
        Me.Controls.Add(Me.NumericPodswietlajIlosc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ButtonZapisz)
        Me.Controls.Add(Me.ButtonFabryczne)
        Me.Controls.Add(Me.ButtonAnuluj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Ustawienia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ustawienia asystenta"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonKolorTla As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonKolorTekstu As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonKolorKropki As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonKolorLitery As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericInterwal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericIloscSlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericWielkoscKropki As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericRodzajKropki As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonCzcionka As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButtonCzcionkaKolumny As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericWysokosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumericSzerokosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKolumna As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumericKolumna As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericWysrodkowanie As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericPodswietlajLitery As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericPodswietlajIlosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonZapisz As System.Windows.Forms.Button
    Friend WithEvents ButtonFabryczne As System.Windows.Forms.Button
    Friend WithEvents ButtonAnuluj As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
End Class
