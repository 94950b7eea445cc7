''' <summary>
''' Exercise 1 of the memory techniques: columns of digit (or letter) strings are shown for a while,
''' then covered, and the user types them back. The columns and covers are the
''' dzien3_zapamietywanieciagow control (zapamietywanieLiczb_class, Zaslonka_pamieciowa), which hands
''' the score to PrzydzielPunkty. With "superpamięć" the digits are shown as the user's syllables
''' from the superpamiec table.
''' </summary>
Public Class ZapamietywanieLiczb
    Private Const tabela As String = "Techniki_pamieciowe_zapamietywanieCiagow"
    Private WithEvents cwiczenie As New dzien3_zapamietywanieciagow
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer


    Private Sub ZapamietywanieLiczb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        Panel2.Controls.Add(cwiczenie)
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        Dim gloski As New List(Of String)
        Szybkosc_czytania_class.aktualizacjaglosek(gloski)
        ' Syllables are only usable when every digit has one.
        If CheckBox2.Checked AndAlso gloski.Take(10).Any(Function(g) Trim(g) = "") Then
            MsgBox("Wpisz najpierw głoski dla wszystkich cyfr 0-9 (Głoski).")
            Exit Sub
        End If
        cwiczenie.Start(CInt(NumericUpDown1.Value), CheckBox1.Checked, CheckBox2.Checked, gloski)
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

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Refresh_form_techniki_pamieciowe()
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Edits the syllable of each digit (superpamiec: cyfra_0..cyfra_9 and the alternates
    ''' cyfra_00..cyfra_99) in a small window; the syllables are saved when it is closed with OK.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim gloski As New List(Of String)
        Szybkosc_czytania_class.aktualizacjaglosek(gloski)
        Dim kolumny() As String = {"cyfra_0", "cyfra_1", "cyfra_2", "cyfra_3", "cyfra_4", "cyfra_5", "cyfra_6", "cyfra_7", "cyfra_8", "cyfra_9", "cyfra_00", "cyfra_11", "cyfra_22", "cyfra_33", "cyfra_44", "cyfra_55", "cyfra_66", "cyfra_77", "cyfra_88", "cyfra_99"}
        Using okno As New Form With {.Text = "Głoski cyfr", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(300, 360), .MaximizeBox = False, .MinimizeBox = False}
            Dim pola As New List(Of TextBox)
            For i As Integer = 0 To 19
                Dim l As New Label With {.Text = (i Mod 10).ToString & If(i < 10, "", " (2.)"), .Location = New Point(10 + (i \ 10) * 145, 12 + (i Mod 10) * 30), .AutoSize = True}
                Dim t As New TextBox With {.Text = If(i < gloski.Count, gloski(i), ""), .Location = New Point(60 + (i \ 10) * 145, 10 + (i Mod 10) * 30), .Width = 70, .CharacterCasing = CharacterCasing.Upper}
                okno.Controls.Add(l)
                okno.Controls.Add(t)
                pola.Add(t)
            Next
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(110, 320)}
            okno.Controls.Add(ok)
            okno.AcceptButton = ok
            If okno.ShowDialog(Me) = DialogResult.OK Then
                For i As Integer = 0 To 19
                    Szybkosc_czytania_class.updatee_zapamietywanieLiczb("superpamiec", kolumny(i), Trim(pola(i).Text))
                Next
            End If
        End Using
    End Sub
End Class
