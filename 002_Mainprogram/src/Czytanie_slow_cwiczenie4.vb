''' <summary>
''' Exercise 3 of PracaZTekstem: the words of a passage of SzTe.txt (Czytanie_slow_class) are
''' highlighted one after another at the chosen pace (Label10, words a minute). The run ends with
''' the passage; it scores the words read times the pace / 100.
''' </summary>
Public Class Czytanie_slow_cwiczenie4
    Private Czytanie_slow_class As New Czytanie_slow_class
    Private pozycja As Integer
    Private przeczytane As Integer
    Private ostatniaStrona As Boolean

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie4"
        ' No time bar: the run lasts as long as the passage.
        czasCwiczenia = 0
        Label11.Text = "Czytanie słów"
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' The pace is picked in NumericUpDown1; its limits handle a wrong entry.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Private Sub Czytanie_slow_cwiczenie4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(Label10.Text)))
        Label10.Text = NumericUpDown1.Value.ToString
    End Sub

    Protected Overrides Sub Rozpocznij(ByVal poziom As Integer)
        NumericUpDown1.Enabled = False
        przeczytane = 0
        Czytanie_slow_class.generujTekst()
        Czytanie_slow_class.kontroler = 0
        Czytanie_slow_class.WybierzIpodzielTekst()
        nowaStrona()
        Timer2.Interval = Math.Max(1, CInt(60000 / poziom))
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim lista As List(Of Label) = Czytanie_slow_class.listaLabeliwlini
        If pozycja > 0 AndAlso pozycja <= lista.Count Then lista(pozycja - 1).ForeColor = Color.LightGray
        If pozycja < lista.Count Then
            lista(pozycja).ForeColor = Color.Black
            pozycja += 1
            przeczytane += 1
            Label8.Text = Math.Floor(przeczytane * lewel / 100).ToString
            Exit Sub
        End If
        ' The page is read: the next page follows, or the run ends with the passage.
        If ostatniaStrona Then
            Zakoncz(CInt(Math.Floor(przeczytane * lewel / 100)))
        Else
            nowaStrona()
        End If
    End Sub

    ''' <summary>
    ''' kreatorStrony starts the next passage (kontroler back to 0) once the words run out, so a
    ''' page after which kontroler is 0 or at the end holds the passage's last words.
    ''' </summary>
    Private Sub nowaStrona()
        Czytanie_slow_class.kreatorStrony(Panel6)
        pozycja = 0
        ostatniaStrona = Czytanie_slow_class.kontroler = 0 OrElse Czytanie_slow_class.kontroler >= Czytanie_slow_class.listaSlow.Count
    End Sub

    Protected Overrides Sub Zatrzymaj()
        Timer2.Stop()
        NumericUpDown1.Enabled = True
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        MsgBox("Zdobyto punktów: " & pkt.ToString)
    End Sub
End Class
