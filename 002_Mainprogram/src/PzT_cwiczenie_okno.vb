''' <summary>
''' Common window of the PracaZTekstem exercises: the level (Label10, changed through the exercise's
''' own level dialog), the points (Label8), the time bar (Panel5 inside Panel4), Start and Powrót.
''' A run lasts until Panel5 has moved 120 px to the left; then the result is saved to the exercise's
''' table and its points dialog is shown. The exercise itself lives in Panel2 of each derived form.
''' </summary>
Public Class PzT_cwiczenie_okno
    Protected tabela As String = ""
    ''' <summary>
    ''' Length of one run in seconds: the 120 px bar moves 1 px per tick.
    ''' </summary>
    Protected czasCwiczenia As Integer = 120
    Protected Wykresy_postepu_Class As New Wykresy_postepu_Class
    Protected zapamietywanie_liczb_Daty As New List(Of Date)
    Protected data_najwiekszaZBazy As Date
    Protected poziommax As Integer = 0
    Public lewel As Integer = 1
    Public najwiecejPunktow As Integer = 0

    Private Sub PzT_cwiczenie_okno_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If tabela = "" Then Exit Sub
        wczytajWyniki()
        ' The run starts at the level of the best stored result, at least 1.
        If poziommax > 1 Then
            Label10.Text = poziommax.ToString
        Else
            Label10.Text = "1"
        End If
        Timer1.Interval = Math.Max(1, CInt(czasCwiczenia * 1000 / 120))
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\SwitchOn-SCOOB200-7374_hifi.wav")
    End Sub

    ''' <summary>
    ''' Reads the stored dates, the last date and the level of the best result of this table.
    ''' </summary>
    Private Sub wczytajWyniki()
        zapamietywanie_liczb_Daty.Clear()
        Wykresy_postepu_Class.na_loadzie(tabela, zapamietywanie_liczb_Daty, data_najwiekszaZBazy, poziommax)
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        If Timer1.Enabled Then Exit Sub
        Dim okno As Form = OknoPoziomu()
        If okno Is Nothing Then Exit Sub
        Me.Enabled = False
        ' Some level dialogs keep the default start position, which is the screen's top left corner.
        okno.StartPosition = FormStartPosition.CenterScreen
        okno.ShowDialog()
        Me.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        lewel = CInt(Label10.Text)
        Label8.Text = "0"
        Panel5.Location = New Point(0, 0)
        Button1.Enabled = False
        Rozpocznij(lewel)
        If czasCwiczenia > 0 Then Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Panel5.Location = New Point(Panel5.Location.X - 1, 0)
        If Panel5.Location.X <= -120 Then
            Zakoncz(Punkty())
        End If
    End Sub

    ''' <summary>
    ''' Ends a run: stops the clock, saves the points at the run's level and shows them.
    ''' </summary>
    Public Sub Zakoncz(ByVal pkt As Integer)
        Timer1.Stop()
        Zatrzymaj()
        Button1.Enabled = True
        Label8.Text = pkt.ToString
        If pkt > najwiecejPunktow Then najwiecejPunktow = pkt
        ' na_exicie updates today's row only when data_najwiekszaZBazy is today, so the stored
        ' dates are read again after each save.
        Wykresy_postepu_Class.na_exicie(pkt, data_najwiekszaZBazy, tabela, lewel)
        wczytajWyniki()
        PokazPunkty(pkt)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Timer1.Stop()
        Zatrzymaj()
        Menu_glowne.Refresh_form_PzT()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The exercise's level dialog (it writes Label10 and re-enables this window).
    ''' </summary>
    Protected Overridable Function OknoPoziomu() As Form
        Return Nothing
    End Function

    Protected Overridable Sub Rozpocznij(ByVal poziom As Integer)
    End Sub

    Protected Overridable Sub Zatrzymaj()
    End Sub

    Protected Overridable Function Punkty() As Integer
        Return CInt(Label8.Text)
    End Function

    Protected Overridable Sub PokazPunkty(ByVal pkt As Integer)
    End Sub
End Class
