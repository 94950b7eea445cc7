''' <summary>
''' Exercise 5 of the memory techniques: remember a run of numbers helped by their words. The run,
''' the answer tiles and the scoring are the cwiczenie_zapamietywanieLiczb control with its
''' Zapamietywanie_liczb_Class; this form adds the level, saving and the description with the
''' number-word editor (Info_Zapamietywanie_Liczb).
''' </summary>
Public Class Zapamietywanie_liczb
    Private Const tabela As String = "dzialania_matematyczne_cwiczenie8"
    Private WithEvents cwiczenie As New cwiczenie_zapamietywanieLiczb
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    ''' <summary>
    ''' The word typed for each number 0-99 (index = number), read from Cyfry_slowa.
    ''' </summary>
    Public ReadOnly Property cyfry_slowa As List(Of String)
        Get
            Return cwiczenie.cyfry_slowa
        End Get
    End Property

    ''' <summary>
    ''' "Start testu": enabled by the exercise once the whole run has been looked through.
    ''' </summary>
    Public ReadOnly Property Button1 As Button
        Get
            Return cwiczenie.Button1
        End Get
    End Property

    Public Sub aktualizacjaSlow()
        cwiczenie.aktualizacjaSlow()
    End Sub

    Public Sub aktualizujSlow()
        cwiczenie.aktualizujSlow()
    End Sub

    Private Sub Zapamietywanie_liczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        ' The words are updated in place, so the user's row must exist before they are read.
        Szybkosc_czytania_class.Create_tydzien("Cyfry_slowa")
        Panel2.Controls.Add(cwiczenie)
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
        ' The description with the progress charts opens by itself on the first run.
        If daty.Count = 0 Then Me.BeginInvoke(New MethodInvoker(AddressOf pokazOpis))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        cwiczenie.start(CInt(NumericUpDown1.Value))
    End Sub

    ''' <summary>
    ''' Shows the score of a finished run and saves it as today's result of this exercise (the
    ''' best of the day is kept, with the level it was reached at).
    ''' </summary>
    Public Sub PrzydzielPunkty(punkty As Integer)
        Label2.Text = punkty.ToString
        Label2.ForeColor = If(punkty > najwiecejPunktow, Color.LightGreen, Color.White)
        If punkty > najwiecejPunktow Then najwiecejPunktow = punkty
        Dim wynik As Integer = punkty
        Wykresy_postepu_Class.na_exicie(wynik, data_najwiekszaZBazy, tabela, CInt(NumericUpDown1.Value))
        If punkty > 0 Then data_najwiekszaZBazy = Forma_podstawowa.data
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        pokazOpis()
    End Sub

    ''' <summary>
    ''' Opens the exercise's description window over it; its "understood" button enables this
    ''' form again.
    ''' </summary>
    Private Sub pokazOpis()
        Info_Zapamietywanie_Liczb.TopLevel = False
        Forma_podstawowa.Controls.Add(Info_Zapamietywanie_Liczb)
        Info_Zapamietywanie_Liczb.Location = New Point((Forma_podstawowa.ClientSize.Width - Info_Zapamietywanie_Liczb.Width) / 2, (Forma_podstawowa.ClientSize.Height - Info_Zapamietywanie_Liczb.Height) / 2)
        Info_Zapamietywanie_Liczb.Show()
        Info_Zapamietywanie_Liczb.BringToFront()
        Me.Enabled = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
