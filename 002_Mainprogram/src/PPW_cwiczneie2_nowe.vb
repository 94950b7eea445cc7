Public Class PPW_cwiczneie2_nowe

    Private _lastParent As Control   'do zmiennej _lastParent przypisać Control, czyli tu będzie UserControl

    Private PPW_cwiczenie1_nw As New PPW_cwiczenie1_nw 'odwołanie do procedury liczby z penstwo i kraj z pliku PPW_cwiczenie1_nw (mimo nazwy)
    Private liczbyLitery As Boolean 'Procedura przechowuje informacje czy w poprzednim ćwiczniu użtkownik zaznaczył opcje pokaż liczby czy pokaż litery potrzebne do sprawdzenia odpowiedzi w tym ćwiczeniu
    Private poziom As Integer 'poziom trudności

    Private Resizer As New Resizer 'Importujemy plik Resizer do tego pliku

    Private timer_migaka_kropki As Integer = 0 'do ustalenia czy pytanie już się pojawiło
    Private migawka As Boolean = True 'do ustalenie poczatku i konca miganie
    Private licznik As Integer 'do omjania 'tablice' z pliku PPW_cwiczenie1_nw
    Private licznik2 As Integer 'Potzrbne do przeliczenia odpowiedzi oraz sprawdzania
    Private pytanieczyzwiekszycPoziom As Boolean 'do zaproponowania zwiększenia poziom
    Private Timer2_ttik As Integer = 0 'ustawniajacy podniesnie ramki co 3 pytania (1 przeliczenie na 3)
    Private niepoprawne As Integer = 0 'do ustalenial 'limitu' niepoprawnych odpowiedz
    Public FontStandard As Font = New Font("Arial", 24, FontStyle.Bold) 'czciona standardowa
    Private zmiennawielkoscitekstu As Integer = 1 'zmianna pomocnicza do określania wielkości czcionki
    Private szerokoscTekstu As Size 'zmiana do przehcowania wielkości tekst

    Private Sub Osiagniecia_Resize(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()       'wywołanie procedury dzięki zwyczajnemu nawiązaniu do niej
    End Sub

    Private Sub resizeToParentWidth()       'Niezbędne do zmiany procenotwej wielkości UserControl - powtarza się w każdym pliku z tym wyjątkiem
        ' The control fills its parent's client area; with no parent the size is left unchanged.
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width      '5 linijek które ustawią wielkość UserControla na wielkość Parent'a
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' The old parent's Resize handler is removed first, so a control moved between parents
        ' does not keep following the old one.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If

        _lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    Private Sub dzien2_zadanie2_nw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If poszerzaniePolaWidzenia_cwiczenie2.proc = 1 Then 'sprawdzenie czy osoba ma ustawione zapamietywanie z poprzedniegog razy
            ' "/" yields a Double that is rounded to an Integer for the Point, so halves round to
            ' the even number.
            Panel1_nieRes.Location = New Point((Width - Panel1_nieRes.Width) / 2, (Panel4.Location.Y - Panel1_nieRes.Height - 3) / 2) 'Pamietac o wysokosci
        Else 'w przeciwnym razie
            Resizer.FindAllControls(poszerzaniePolaWidzenia_cwiczenie2.NowaWersja) 'Resizer przekazuje wszystkie kontrolki zawarte w UserControl
            Resizer.ResizeAllControlsproc(poszerzaniePolaWidzenia_cwiczenie2.NowaWersja, poszerzaniePolaWidzenia_cwiczenie2.proc, poszerzaniePolaWidzenia_cwiczenie2.proc, False) 'i zmienia ich wielkości o ustalony wcześniej procent (proc)

            Panel4.Location = New Point((5), Height - Panel4.Height - 5)
            Panel7.Location = New Point(2, 2)
            Panel14.Location = New Point(Panel4.Location.X + Panel4.Width + 5, Height - Panel4.Height - 5)
            Panel9.Location = New Point(Width - Panel9.Width - 5, Height - Panel4.Height - 5)
            Panel1_nieRes.Location = New Point((Width - Panel1_nieRes.Width) / 2, 3) 'przesunięcie Panel1 żeby był zawsze na środku - z tego wewnąrzny labely przesuną się automatycznia
        End If
        ' Lets pending messages, including layout and paint of the moved panels, be processed
        ' before the sizes are read below.
        System.Windows.Forms.Application.DoEvents() 'wywołąnie evnetu

        ' Label11.Text is converted implicitly, so text that is not a whole number throws here.
        poziom = poszerzaniePolaWidzenia_cwiczenie2.Label11.Text 'przehcowanie wartości 
        SzerokoscWysokows2() 'Wywołanie do ustawienia rozmiar panelu w przypadku zmianny ekranu, po wyłączniu itd 
        Panel1_nieRes.Visible = True

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\deep_pon-xrikazen-7422_hifi.wav") 'Dźwięk
    End Sub

    ''' <summary>
    ''' Starts a round at lewel. The reset block here is repeated in zmniejszPoziom, Button2_Click
    ''' and Button4_Click, and all four must be kept in step.
    ''' </summary>
    Public Sub Start(lewel As Integer, _liczbyLitery As Boolean)
        Timer1.Stop()
        Timer2.Stop()
        Timer2_ttik = 0
        poziom = lewel
        liczbyLitery = _liczbyLitery
        If liczbyLitery Then 'wywołanie procedury z pliku PPW_cwiczenie1_nw
            PPW_cwiczenie1_nw.generujIloscWierszy(0, lewel, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, lewel, 20)
        End If
        licznik = 0 'ustawienie wartości od nowa
        niepoprawne = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Panel6.Location = New Point(0, 0)
        PPW_cwiczenie1_nw.punkty = 0
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        ' Despite its name, jednosci here is the ones digit of poziom. For 47 it is 47 - 4*10 = 7,
        ' so Timer2 gets 600 - 7*15 = 495 ms; levels 0..99 keep the interval between 465 and 600
        ' ms.
        Dim jednosci As Integer = poziom - (Math.Floor(poziom / 10) + 1 - 1) * 10 'Obliczenie jednośc np. 61, jedność to 1, ustalanie do jednosci szybkich zmiany kolory (na razie w kodzie)np. 62 <23 ...
        Timer2.Interval = 600 - jednosci * 15
        TextBox1_nieRes.Enabled = False
        Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black 'Ustawienie wszystkich wartości odpowiednie ( kolory i liczby)
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        ' Four characters per tens step: level 47 allows 4*5 = 20 characters.
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows() 'odwołanie do procedury ustawnia wielkości panelu

        Button3_nieRes.Visible = True 'ustawnie widoczności panelu 
        TextBox1_nieRes.Visible = True
        Timer1.Start() 'Timer1 rusza i muruje panel punkty
        Timer3.Start() 'Timer3 rusza i miga punkt

    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Seven colour toggles at 300 ms run first. The eighth tick stops the timer, restores
        ' black and red, and shows the next items.
        If timer_migaka_kropki >= 7 Then 'system zapobiegajacy migawki nie widocznej dla oka
            Timer3.Stop()
            Label7_nieRes.ForeColor = Color.Black
            Label8_nieRes.ForeColor = Color.Black
            Label4_nieRes.ForeColor = Color.Black
            Label1_nieRes.ForeColor = Color.Black
            Label5_nieRes.ForeColor = Color.Red

            generujLiczby() 'Generacja liczby
        Else

            If migawka Then
                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black 'migawka sprawnie uruchamia procedure migania na czarno
                Label4_nieRes.ForeColor = Color.Black
                Label1_nieRes.ForeColor = Color.Black
                Label5_nieRes.ForeColor = Color.Red
                migawka = False
            Else
                Label5_nieRes.ForeColor = Color.Green 'wygulda to jak czerwonego na zielono dookoła 
                Label7_nieRes.ForeColor = Color.Red
                Label8_nieRes.ForeColor = Color.Red
                Label4_nieRes.ForeColor = Color.Red
                Label1_nieRes.ForeColor = Color.Red
                migawka = True
            End If

            timer_migaka_kropki += 1

        End If

    End Sub

    Private Sub generujLiczby() 'Procedura ustawniajaca liczby oraz wywolujaca innne procedury potebne po wyswietleniu pytania
        Label7_nieRes.Text = PPW_cwiczenie1_nw.listaL.Item(licznik).ToString
        Label8_nieRes.Text = PPW_cwiczenie1_nw.listaR.Item(licznik).ToString 'generowanie liczby
        Label4_nieRes.Text = PPW_cwiczenie1_nw.listaL.Item(licznik + 1).ToString
        Label1_nieRes.Text = PPW_cwiczenie1_nw.listaR.Item(licznik + 1).ToString 'generowanie 'tablicy' części
        ' licznik2 keeps the index of the pair on screen, because licznik has already moved on by
        ' the time the answer is checked.
        licznik2 = licznik
        licznik += 2

        ' The equality test needs listaL to hold an even number of items. With an odd count
        ' licznik steps past Count and Item(licznik + 1) throws. listaR must be at least as long
        ' as listaL.
        If licznik = PPW_cwiczenie1_nw.listaL.Count Then 'ustalanie do zwiększenia poziom
            pytanieczyzwiekszycPoziom = True
            licznik = 0
        End If

        Timer2.Start()
    End Sub

    Private Sub SzerokoscWysokows() 'Procedura zmianny wielkości panelu w zalezności do poziom i wielkości czcionki - DOTYCZY GDY ZMIENIA SIE POZIOM, jest bliso powiązany wraz z SzerokoscWysokows2
        Dim szerokoscp As Integer = Width 'Wielkość Szerokości ekranu, by sprawdzic czy dimension panelu(Wielkośc) nie przekracza tej wielkości
        ' Here jednosci is the tens digit plus one and druga is the ones digit, unlike the
        ' jednosci in Start; for poziom 47 they are 5 and 7.
        Dim jednosci As Integer = Math.Floor(poziom / 10) + 1 'potzebna do odliczenia danej liczby na cyfry np. 462 -> 4, 6, 2, potrzebne to obliczenia wielkości panelu
        Dim druga As Integer = poziom - (jednosci - 1) * 10 'Potzrebne do wielkości (dimension) liczby z 3 drugiej i jej obliczone znajduje się nizej
        Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie2.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y) 'Ustawnia by był zawsze na środku w zależność czy Panel0, Panel4_nieRes jest większy niż panel6

        ' Panel width estimate is 300 + jednosci*5 + jednosci*zmiennawielkoscitekstu*2 +
        ' druga*15*Ceiling(jednosci/3). For poziom 47 with zmiennawielkoscitekstu = 1 that is 300
        ' + 25 + 10 + 210 = 545; 545 + 20 is below 711, so Panel1 gets 711 and Panel3 gets 545.
        If (300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3)) > szerokoscp Then 'Sprawdzenie czy wielkość panelu przekracza szerokość ekranu
            Panel1_nieRes.Width = szerokoscp - 10
            Panel3_nieRes.Width = szerokoscp - 50
            Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie2.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        ElseIf 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3) + 20 < 711 Then 'Jeżeli ekran jest szerszy niz wielkośc panelu oraz jego wielkość + 20, jeżeli mniej niż 711 zwraca 711
            Panel1_nieRes.Width = 711
            Panel3_nieRes.Width = 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3)
        Else 'Dla tych liczb jak Drug 10  gdzie tekst powoduje zmianę wielkości panelu
            Panel1_nieRes.Width = 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3) + 40
            Panel3_nieRes.Width = 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3)
            Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie2.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y) 'ustawienie znowu
        End If

        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y) 'ustawnie by panel zawsze był na środku
        ' The side panels take half of Panel3 minus 12 and 10 px, and the docked centre panel with
        ' the dot gets the rest.
        prawo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 12, prawo_nieRes.Size.Height) 'Panelu niewidoczne bo mają kolor biały są widoczne gdy kolor jest czerwony
        lewo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)
    End Sub

    Private Sub SzerokoscWysokows2() 'Procedura zmianny wielkości panelu w zalezności do poziom i wielkości czcionki - DOTYCZY GDY ZMIENIA SIE RÓZMIAR OKNA, jest bliso powiązany wraz z SzerokoscWysokows
        Dim szerokoscp As Integer = Width 'Wielkość Szerokości ekranu, by sprawdzic czy dimension panelu(Wielkośc) nie przekracza tej wielkości
        Dim jednosci As Integer = Math.Floor(poziom / 10) + 1
        Dim druga As Integer = poziom - (jednosci - 1) * 10
        Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie2.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y) 'Ustawnia by był zawsze na środku w zależność czy Panel0, Panel4_nieRes jest większy niż panel6

        ' Same formula and branches as SzerokoscWysokows. A change to one must be copied to the
        ' other, or the width will depend on whether the level or the window changed last.
        If 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3) > szerokoscp Then 'Sprawdzenie czy wielkość panelu przekracza szerokość ekranu
            Panel1_nieRes.Width = szerokoscp - 10
            Panel3_nieRes.Width = szerokoscp - 50
            Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie2.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y)
        ElseIf 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3) + 20 < 711 Then 'Jeżeli ekran jest szerszy niz wielkośc panelu oraz jego wielkość + 20, jeżeli mniej niż 711 zwraca 711
            Panel1_nieRes.Width = 711
            Panel3_nieRes.Width = 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3)
        Else
            Panel1_nieRes.Width = 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3) + 40
            Panel3_nieRes.Width = 300 + (jednosci * 5 + jednosci * zmiennawielkoscitekstu * 2) + druga * 15 * Math.Ceiling(jednosci / 3)
            Panel1_nieRes.Location = New Point((poszerzaniePolaWidzenia_cwiczenie2.Panel4_nieRes.Width - Panel1_nieRes.Width) / 2, Panel1_nieRes.Location.Y) 'ustawienie znowu
        End If
        Panel3_nieRes.Location = New Point((Panel1_nieRes.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        prawo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 12, prawo_nieRes.Size.Height) 'Panelu niewidoczne bo mają kolor biały są widoczne gdy kolor jest czerwony
        lewo_nieRes.Size = New Size(Panel3_nieRes.Width / 2 - 10, lewo_nieRes.Size.Height)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2_ttik += 1

        ' Timer2 is started once per question, so the items stay readable for three intervals
        ' before they are hidden, about 1485 ms at level 47.
        If Timer2_ttik = 3 Then 'procedura podnoszenia panelu po 3 werzy co przeliczenia
            Timer2.Stop()
            zaslon()
            Timer2_ttik = 0
        End If

    End Sub

    Private Sub zaslon()
        TextBox1_nieRes.Enabled = True
        ' The labels sit on a white panel, so white text hides the items while their Text stays in
        ' place.
        Label7_nieRes.ForeColor = Color.White
        Label8_nieRes.ForeColor = Color.White
        Label4_nieRes.ForeColor = Color.White
        Label1_nieRes.ForeColor = Color.White
        Button3_nieRes.Enabled = True
        TextBox1_nieRes.Select()
        TextBox1_nieRes.Focus()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim lokc As New Point
        lokc = New Point
        lokc = Panel6.Location
        lokc.X -= 1
        Panel6.Location = lokc

        ' Panel6 moves 1 px per 2500 ms tick, so the 120 px bar empties after 120 ticks, about
        ' five minutes.
        If lokc.X <= -120 Then

            ' "/" is floating division, so an odd level adds a half point (47 gives 23.5). The
            ' score is floored only for display and for the record.
            PPW_cwiczenie1_nw.punkty += poziom / 2
            Panel6.Location = New Point(0, 0)

            Timer1.Stop()
            Timer2.Stop()
            Timer2_ttik = 0
            Timer3.Stop()
            Timer4.Stop()
            Timer5.Stop()

            Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString
            PrzydzielPunkty(Math.Floor(PPW_cwiczenie1_nw.punkty))

            Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
            TextBox1_nieRes.Enabled = False
            TextBox1_nieRes.Text = ""
            TextBox1_nieRes.BackColor = Color.White

            Button3_nieRes.Enabled = False
            Button4_nieRes.Enabled = False
            Button2_nieRes.Enabled = False
            Button1_nieRes.Enabled = True

        End If
    End Sub

    Sub PrzydzielPunkty(ByVal punkty As Integer)
        ' The comparison is strictly greater, so equalling the record neither updates it nor sets
        ' dobrze.
        If punkty > poszerzaniePolaWidzenia_cwiczenie2.najwiecejPunktow Then ' sprawdzenie czy użtkownik pobil swoj rekord w tym zadaniu
            poszerzaniePolaWidzenia_cwiczenie2.najwiecejPunktow = punkty
            poszerzaniePolaWidzenia_cwiczenie2.lewel = poziom
            poszerzaniePolaWidzenia_cwiczenie2.Label10.Text = poszerzaniePolaWidzenia_cwiczenie2.najwiecejPunktow.ToString
            'wysłanie informacji o pobiciu rekordu 
            PPW_cwiczenie2_punkty.dobrze = True
        Else
            PPW_cwiczenie2_punkty.dobrze = False
        End If

        PPW_cwiczenie2_punkty.pkt = punkty 'przehcowanie informacji o punktach
        ' TopLevel must be False before a Form can be added to another control's Controls
        ' collection; Windows Forms rejects a top-level control there.
        PPW_cwiczenie2_punkty.TopLevel = False           'Przygotoawnie do wyświetlenia formularza
        Me.Controls.Add(PPW_cwiczenie2_punkty)                                 'Dodanie go do kontrolki
        PPW_cwiczenie2_punkty.Location = New Point((Width - PPW_cwiczenie2_punkty.Width) / 2, (Height - PPW_cwiczenie2_punkty.Height) / 2)  'Ustawnienie miejsca gdzie ma się wyświetlic
        PPW_cwiczenie2_punkty.Show()
        PPW_cwiczenie2_punkty.BringToFront()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3_nieRes.Click

        PPW_cwiczenie1_nw.checker2(TextBox1_nieRes, poziom, licznik2) 'Sprawdzenie czy bylo wpisane dobrze lub niepoprawnie
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Enabled = False

        Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString

        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black

        ' Wrong answers are seen only through the colour left on the text box, so this test needs
        ' that marker to be Color.Tomato itself. A colour built with FromArgb from the same values
        ' does not compare equal to the named colour.
        If TextBox1_nieRes.BackColor = Color.Tomato Then

            niepoprawne += 1

        End If

        ' niepoprawne is cleared by Start and when a pass through the list ends, so mistakes add up across
        ' the whole pass. At the end of a pass, four or more mistakes still award poziom/2 and
        ' then lower the level through Timer5, while fewer enable the level buttons. Before the
        ' end, Timer4 moves on to the next pair.
        If niepoprawne >= 4 Then
            If pytanieczyzwiekszycPoziom Then
                niepoprawne = 0

                PPW_cwiczenie1_nw.punkty += poziom / 2
                Panel2_nieRes.BackColor = Color.Tomato
                Timer5.Start()
            Else
                Timer4.Start()
            End If
        Else 'wyrzucenia blężnej odpowiedzi
            If pytanieczyzwiekszycPoziom Then 'ustawienie wszystkich elementów na podstawie tego czy poziom powinien wrócić na poziom pierwszy
                niepoprawne = 0
                Button4_nieRes.Enabled = True
                Button2_nieRes.Enabled = True

                PPW_cwiczenie1_nw.punkty += poziom / 2
                Panel2_nieRes.BackColor = Color.YellowGreen
            Else
                Timer4.Start()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Timer5 holds the red panel for 300 ms before the level is lowered.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        zmniejszPoziom()

    End Sub

    Private Sub zmniejszPoziom() 'Procedura zmniejsza poziom spowrotem do podstawowego poziomu

        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White

        ' The level drops by 3 only if it stays above 0, so levels 1 to 3 are left as they are and
        ' 4 goes to 1.
        If poziom - 3 > 0 Then
            poziom -= 3
        End If
        Label3.Text = poziom.ToString
        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 20)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        Dim jednosci As Integer = poziom - (Math.Floor(poziom / 10) + 1 - 1) * 10
        Timer2.Interval = 600 - jednosci * 15
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()

        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White

        ' Capping at 99 keeps both digit calculations within 0..9. At the cap the round restarts
        ' at 99.
        If poziom < 99 Then
            poziom += 1
        Else
            Button2_nieRes.Text = "Osiągnięto maksymalny poziom!"
        End If
        Label3.Text = poziom.ToString
        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 20)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        Dim jednosci As Integer = poziom - (Math.Floor(poziom / 10) + 1 - 1) * 10
        Timer2.Interval = 600 - jednosci * 15
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()

        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4_nieRes.Click
        TextBox1_nieRes.Text = ""
        TextBox1_nieRes.BackColor = Color.White

        If liczbyLitery Then
            PPW_cwiczenie1_nw.generujIloscWierszy(0, poziom, 20)
        Else
            PPW_cwiczenie1_nw.generujIloscWierszy(1, poziom, 20)
        End If
        licznik = 0
        pytanieczyzwiekszycPoziom = False
        Panel2_nieRes.BackColor = Color.FromArgb(105, 184, 255)
        Button2_nieRes.Enabled = False
        Button4_nieRes.Enabled = False
        Button3_nieRes.Enabled = False
        Timer3.Stop()
        Dim jednosci As Integer = poziom - (Math.Floor(poziom / 10) + 1 - 1) * 10
        Timer2.Interval = 600 - jednosci * 15
        TextBox1_nieRes.Enabled = False
        Button3_nieRes.Visible = False
        TextBox1_nieRes.Visible = False
        timer_migaka_kropki = 0
        migawka = True
        Label3.Text = poziom.ToString
        Label7_nieRes.ForeColor = Color.Black
        Label8_nieRes.ForeColor = Color.Black
        Label4_nieRes.ForeColor = Color.Black
        Label1_nieRes.ForeColor = Color.Black
        Label7_nieRes.Text = "-"
        Label8_nieRes.Text = "-"
        Label4_nieRes.Text = "-"
        Label1_nieRes.Text = "-"
        TextBox1_nieRes.MaxLength = 4 * (Math.Floor(poziom / 10) + 1)

        SzerokoscWysokows()

        Button3_nieRes.Visible = True
        TextBox1_nieRes.Visible = True
        Timer1.Start()
        Timer3.Start()
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        TextBox1_nieRes.BackColor = Color.White
        TextBox1_nieRes.Text = ""

        ' Timer4 waits 1000 ms so the checked answer's colour stays visible. It then clears the
        ' box and restarts the flashing for the next pair at the same level.
        timer_migaka_kropki = 0
        Dim jednosci As Integer = poziom - (Math.Floor(poziom / 10) + 1 - 1) * 10
        Timer2.Interval = 600 - jednosci * 15
        Timer3.Start()


    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1_nieRes.KeyDown 'Wystrzenie enter w celu sprawdzenie odpowiedzi

        Select Case e.KeyCode
            Case Keys.Enter
                ' Same check as Button3_Click; the two must stay identical.
                PPW_cwiczenie1_nw.checker2(TextBox1_nieRes, poziom, licznik2)
                TextBox1_nieRes.Enabled = False
                Button3_nieRes.Enabled = False
                Label2.Text = Math.Floor(PPW_cwiczenie1_nw.punkty).ToString

                Label7_nieRes.ForeColor = Color.Black
                Label8_nieRes.ForeColor = Color.Black
                Label4_nieRes.ForeColor = Color.Black
                Label1_nieRes.ForeColor = Color.Black

                If TextBox1_nieRes.BackColor = Color.Tomato Then

                    niepoprawne += 1

                End If

                If niepoprawne >= 4 Then
                    If pytanieczyzwiekszycPoziom Then
                        niepoprawne = 0

                        PPW_cwiczenie1_nw.punkty += poziom / 2
                        Panel2_nieRes.BackColor = Color.Tomato
                        Timer5.Start()
                    Else
                        Timer4.Start()
                    End If
                Else
                    If pytanieczyzwiekszycPoziom Then
                        niepoprawne = 0
                        Button4_nieRes.Enabled = True
                        Button2_nieRes.Enabled = True

                        PPW_cwiczenie1_nw.punkty += poziom / 2
                        Panel2_nieRes.BackColor = Color.YellowGreen
                    Else
                        Timer4.Start()
                    End If

                End If


        End Select

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1_nieRes.Click 'Metoda zmiany czcionki u użytkownika  
        Dim str1 As String = Label8_nieRes.Text
        ' Measured with the font in use before the dialog, so the difference below is taken
        ' against the old width.
        szerokoscTekstu = TextRenderer.MeasureText(str1, FontStandard)

        If FontDialog1.ShowDialog() <> (Global.System.Windows.Forms.DialogResult.Cancel) Then
            ' Sizes of 30 points and more become exactly 30 points, keeping the family and style.
            If FontDialog1.Font.Size >= 30 Then
                FontDialog1.Font = New Font(FontDialog1.Font.FontFamily, 30, FontDialog1.Font.Style)
                FontStandard = FontDialog1.Font
            Else
                FontStandard = FontDialog1.Font
            End If
        End If

        Dim st1 As String = "B"
        Dim s As Size = TextRenderer.MeasureText(st1, FontStandard)

        ' Width of "B" in the new font, times the tens digit plus one, minus the old width of
        ' Label8's text. For example, "B" at 30 px, level 47 and an old width of 100 px give 30*5
        ' - 100 = 50. The result can be negative and is recomputed even when the dialog is
        ' cancelled.
        zmiennawielkoscitekstu = (s.Width * (Math.Floor(poziom / 10) + 1)) - szerokoscTekstu.Width
        SzerokoscWysokows2()

        Label8_nieRes.Font = FontStandard
        Label7_nieRes.Font = FontStandard
        Label1_nieRes.Font = FontStandard
        Label4_nieRes.Font = FontStandard
    End Sub

    Private Sub TextBox1_nieRes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1_nieRes.KeyPress
        ' Enter is already handled in KeyDown. Marking the character handled stops the single-line
        ' text box from processing it further.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub

End Class
