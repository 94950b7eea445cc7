Imports System.IO

''' <summary>
''' The reader of the reading room. It opens Forma_podstawowa.sciezkadoczytelnia (.txt, or .pdf
''' through PDFBox), lays it out in pages with czytelnia_Class and offers the reading aids: a pacer
''' that shows each row in fixations at the chosen speed, row highlighting and a bookmark kept in
''' data\bookmark.
''' </summary>
Public Class CzytelniaForm
    ''' <summary>
    ''' Page of the bookmark (1-based), set by czytelnia_Class.Test; 0 when there is none.
    ''' </summary>
    Public zakladka As Integer = 0
    Private czytelnia As New czytelnia_Class
    Private ListaSlow As New List(Of String)
    Private iloscStron As New List(Of Integer)
    Private strona As Integer = 0
    Private wczytywanie As Boolean = False
    Private fiksacjeStrony As New List(Of String)
    Private wierszeFiksacji As New List(Of Integer)
    Private nrFiksacji As Integer = 0
    Private czerwien As Boolean = False

    Private Sub CzytelniaForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia)
        czytelnia.kreatorStrony(Panel1, 0)
        Wczytaj(False)
    End Sub

    ''' <summary>
    ''' Reads the file again, with the encoding of Menu_glowne._encoder (wewZew False) or of the
    ''' first radio group (True), and shows the first page.
    ''' </summary>
    Private Sub Wczytaj(ByVal wewZew As Boolean)
        wczytywanie = True
        Timer1.Stop()
        Dim tekst As String = ""
        czytelnia.WyborRodzajuKodowania(tekst, wewZew)
        wczytywanie = False

        ListaSlow.Clear()
        tekst = czytelnia.przygotuj_tekst(tekst & vbLf)
        For Each slowo As String In tekst.Split(" "c)
            If slowo.Length > 0 Then ListaSlow.Add(slowo)
        Next
        zakladka = 0
        Label26.Text = "brak"
        czytelnia.Test(iloscStron, ListaSlow)
        strona = 0
        PokazStrone()
    End Sub

    Private Sub PokazStrone()
        For Each szary As Label In czytelnia.listaLabeli_szare
            szary.Text = ""
        Next
        If iloscStron.Count < 2 Then
            Label2.Text = "0 / 0"
            Exit Sub
        End If
        czytelnia.budujstrone(iloscStron(strona), False, False, ListaSlow, czerwien, 0)
        Label2.Text = (strona + 1).ToString & " / " & (iloscStron.Count - 1).ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If strona > 0 Then
            Timer1.Stop()
            strona -= 1
            PokazStrone()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If strona < iloscStron.Count - 2 Then
            Timer1.Stop()
            strona += 1
            PokazStrone()
        End If
    End Sub

    ''' <summary>
    ''' Starts or stops the pacer on the current page.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Timer1.Enabled Then
            Timer1.Stop()
            Button3.Text = "Start prowadzenia wzroku"
        ElseIf iloscStron.Count >= 2 Then
            Button3.Text = "Stop"
            PrzygotujFiksacje()
        End If
    End Sub

    ''' <summary>
    ''' Shows the page in grey and splits each row into fixations, which the timer then turns black
    ''' one after another.
    ''' </summary>
    Private Sub PrzygotujFiksacje()
        czytelnia.budujstrone(iloscStron(strona), True, False, ListaSlow, czerwien, 0)
        fiksacjeStrony.Clear()
        wierszeFiksacji.Clear()
        For wiersz As Integer = 0 To czytelnia.listaLabeli.Count - 1
            czytelnia.listaLabeli(wiersz).Text = ""
            czytelnia.listaLabeli(wiersz).BackColor = Color.Transparent
            ' The grey row was added first and lies above the black one.
            czytelnia.listaLabeli_szare(wiersz).SendToBack()
            Dim przed As Integer = fiksacjeStrony.Count
            czytelnia.fiksacje(NumericUpDown7, fiksacjeStrony, wiersz)
            For i As Integer = przed To fiksacjeStrony.Count - 1
                wierszeFiksacji.Add(wiersz)
            Next
        Next
        nrFiksacji = 0
        Timer1.Interval = 100
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If nrFiksacji >= fiksacjeStrony.Count Then
            If strona < iloscStron.Count - 2 Then
                strona += 1
                Label2.Text = (strona + 1).ToString & " / " & (iloscStron.Count - 1).ToString
                PrzygotujFiksacje()
            Else
                Timer1.Stop()
                Button3.Text = "Start prowadzenia wzroku"
            End If
            Exit Sub
        End If
        Dim fiksacja As String = fiksacjeStrony(nrFiksacji)
        If fiksacja <> vbCrLf Then
            czytelnia.listaLabeli(wierszeFiksacji(nrFiksacji)).Text &= fiksacja
        End If
        ' The time of a fixation follows the number of words in it at the chosen speed.
        Dim slowa As Integer = Math.Max(1, fiksacja.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Length)
        Timer1.Interval = Math.Max(1, CInt(60000 * slowa / NumericUpDown1.Value))
        nrFiksacji += 1
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If Timer1.Enabled Then
            PrzygotujFiksacje()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the first words of the current page in data\bookmark\[file name].cfg; Test finds them
    ''' again the next time the file is opened.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If iloscStron.Count < 2 Then Exit Sub
        Dim slowa As New List(Of String)
        Dim i As Integer = iloscStron(strona)
        While i < ListaSlow.Count AndAlso slowa.Count < 6
            If ListaSlow(i) <> "///n" Then slowa.Add(ListaSlow(i))
            i += 1
        End While
        Dim folder As String = My.Application.Info.DirectoryPath & "\data\bookmark"
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "\" & Path.GetFileName(Forma_podstawowa.sciezkadoczytelnia) & ".cfg", String.Join(" ", slowa))
        zakladka = strona + 1
        Label26.Text = "str. " & zakladka.ToString
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If zakladka > 0 AndAlso zakladka <= iloscStron.Count - 1 Then
            Timer1.Stop()
            strona = zakladka - 1
            PokazStrone()
        End If
    End Sub

    Private Sub Kodowanie_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged
        If Not wczytywanie AndAlso CType(sender, RadioButton).Checked AndAlso Me.Visible Then
            Wczytaj(True)
        End If
    End Sub

    ''' <summary>
    ''' The second group sets Menu_glowne._encoder (0 Default ... 6 ASCII, as in
    ''' WyborRodzajuKodowania) and reads the file with it.
    ''' </summary>
    Private Sub KodowanieDomyslne_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged, RadioButton16.CheckedChanged, RadioButton15.CheckedChanged, RadioButton13.CheckedChanged, RadioButton12.CheckedChanged, RadioButton10.CheckedChanged, RadioButton8.CheckedChanged
        If Not wczytywanie AndAlso CType(sender, RadioButton).Checked AndAlso Me.Visible Then
            Dim kolejnosc() As RadioButton = {RadioButton14, RadioButton16, RadioButton15, RadioButton13, RadioButton12, RadioButton10, RadioButton8}
            Menu_glowne._encoder = Array.IndexOf(kolejnosc, sender)
            Wczytaj(False)
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Timer1.Stop()
        Me.Close()
        Forma_podstawowa.odblokuj()
    End Sub
End Class
