''' <summary>
''' Exercise 9 of PracaZTekstem: remember a list of level + 3 words (cwiczenie10_listaslow_class),
''' then tell for each word shown whether it was on the list. Twice as many words are asked as the
''' list holds; the score is right answers minus wrong ones, at least 0.
''' </summary>
Public Class Cwiczenie10_listaslow
    Private cwiczenie10_listaslow_class As New cwiczenie10_listaslow_class
    Private pytania As Integer
    Private dobre As Integer
    Private zle As Integer

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie9"
        ' No time bar: the run lasts until the last question.
        czasCwiczenia = 0
        Label11.Text = "Lista słów"
        Panel4.Visible = False
    End Sub

    Protected Overrides Function OknoPoziomu() As Form
        Return pzt_cwicznie10_wp
    End Function

    Protected Overrides Sub Rozpocznij(ByVal poziom As Integer)
        cwiczenie10_listaslow_class.generujSlowa()
        cwiczenie10_listaslow_class.generujGre(poziom)
        Label4.Text = String.Join(ControlChars.NewLine, cwiczenie10_listaslow_class.mojeslowa)
        pytania = 2 * cwiczenie10_listaslow_class.mojeslowa.Count
        dobre = 0
        zle = 0
        Label3.Visible = True
        Label4.Visible = True
        Button3.Visible = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Label3.Visible = False
        Label4.Visible = False
        Button3.Visible = False
        Label5.Visible = True
        Button4.Visible = True
        Button5.Visible = True
        Label5.Text = cwiczenie10_listaslow_class.wybierzSlowo(Label5)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        odpowiedz(True)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        odpowiedz(False)
    End Sub

    Private Sub odpowiedz(ByVal bylo As Boolean)
        If cwiczenie10_listaslow_class.mojeslowa.Contains(Label5.Text) = bylo Then
            dobre += 1
            Label5.BackColor = Color.LightGreen
        Else
            zle += 1
            Label5.BackColor = Color.Tomato
        End If
        Label8.Text = Math.Max(0, dobre - zle).ToString
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        pytania -= 1
        If pytania = 0 Then
            Zakoncz(Math.Max(0, dobre - zle))
        Else
            Label5.Text = cwiczenie10_listaslow_class.wybierzSlowo(Label5)
        End If
    End Sub

    Protected Overrides Sub Zatrzymaj()
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Button3.Visible = False
        Button4.Visible = False
        Button5.Visible = False
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        cwiczenie10_punkty.dobrze = pkt > 0
        cwiczenie10_punkty.pkt = pkt
        cwiczenie10_punkty.ShowDialog()
    End Sub
End Class
