''' <summary>
''' Common frame of the standalone mental-training exercises opened from Trening_mentalny_2: the
''' top bar holds the level, Start, the points and the back button. Each exercise form inherits
''' it, builds its board in Panel_plansza and gives its table name in tabela. Leaving the exercise
''' saves the best result of the session through Wykresy_postepu_Class.na_exicie.
''' </summary>
Public Class TM_cwiczenie_baza
    Protected tabela As String = ""
    Protected Wykresy_postepu_Class As New Wykresy_postepu_Class
    Protected daty As New List(Of Date)
    Protected data_najwiekszaZBazy As Date
    Protected poziommax As Integer = 0
    Public najwiecejPunktow As Integer = 0
    Protected lewel As Integer = 1

    Private Sub TM_cwiczenie_baza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode OrElse tabela = "" Then Exit Sub
        ' Trening_mentalny_2 docks some exercises itself; the others are only added to
        ' Forma_podstawowa, so they fill it here.
        If Me.Parent IsNot Nothing Then Me.Dock = DockStyle.Fill
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        ' Like gra_w_kolory, a returning user starts at 70% of the best level reached.
        If poziommax > 0 Then
            NumericUpDown_poziom.Value = Math.Max(NumericUpDown_poziom.Minimum, Math.Min(NumericUpDown_poziom.Maximum, Math.Floor(poziommax * 0.7)))
        End If
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\SwitchOn-SCOOB200-7374_hifi.wav")
    End Sub

    Private Sub Button_start_Click(sender As Object, e As EventArgs) Handles Button_start.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Wynik(AktualnePunkty(), lewel)
        lewel = CInt(NumericUpDown_poziom.Value)
        Rozpocznij(lewel)
    End Sub

    ''' <summary>
    ''' The exercise hosted (non-top-level) in random training's or a course day's exercise area:
    ''' one round at the given level, without the top bar's Start and back buttons; its end is
    ''' reported through losowe_dialog_baza.ZglosWynik.
    ''' </summary>
    Public Sub Start(poziom As Integer)
        Me.Dock = DockStyle.Fill
        Button_start.Visible = False
        Button_koniec.Visible = False
        Me.Show()
        NumericUpDown_poziom.Value = Math.Max(NumericUpDown_poziom.Minimum, Math.Min(NumericUpDown_poziom.Maximum, poziom))
        Button_start_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Starts a new round at the chosen level.
    ''' </summary>
    Protected Overridable Sub Rozpocznij(poziom As Integer)
    End Sub

    ''' <summary>
    ''' Points of the round in progress or just finished.
    ''' </summary>
    Protected Overridable Function AktualnePunkty() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Keeps the best result of the session and the level it was reached at.
    ''' </summary>
    Public Sub Wynik(punkty As Integer, poziom As Integer)
        If punkty > najwiecejPunktow Then
            najwiecejPunktow = punkty
            lewel = poziom
            Label_najlepszy.Text = najwiecejPunktow.ToString
        End If
    End Sub

    Private Sub Button_koniec_Click(sender As Object, e As EventArgs) Handles Button_koniec.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Zakoncz()
        Wynik(AktualnePunkty(), lewel)
        Wykresy_postepu_Class.na_exicie(najwiecejPunktow, data_najwiekszaZBazy, tabela, lewel)
        Menu_glowne.Refresh_form_techniki_mentalne()
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stops the exercise's timers before the form closes.
    ''' </summary>
    Protected Overridable Sub Zakoncz()
    End Sub
End Class
