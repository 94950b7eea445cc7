Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Main menu, an MDI child of Forma_podstawowa opened by Forma_logowania. Panel1 holds the menu and
''' Panel2 the sections, each of which fills Panel2 on its own; a section's back button brings
''' Panel1 to the front again. Panel3 shows the description of the hovered menu item. Panel4 is the
''' achievements page.
''' </summary>
Public Class Menu_glowne
    ''' <summary>
    ''' Set by Forma_podstawowa on Windows 5.x, where some exercises keep their window style.
    ''' </summary>
    Public Shared imActive As Boolean
    ''' <summary>
    ''' Text encoding of a file opened in the reading room (0 is the default).
    ''' </summary>
    Public _encoder As Integer = 0

    Public cwicz As New cwicz
    Private sekcjaPzT As PracaZTekstem
    Private sekcjaTP As Techniki_pamieciowe2
    Private sekcjaTM As Trening_mentalny_2
    Private sekcjaCzytelnia As Czytelnia
    Private sekcjaUstawienia As Ustawienia
    Private opisKursu As New cwicz_menuGlowne
    Private opisOsiagniec As New Osiagniecia_menuGlowne

    Private Sub Menu_glowne_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.MdiParent IsNot Nothing Then
            Me.Location = New Point((Me.MdiParent.Width - Me.Width) / 2, (Me.MdiParent.Height - Me.Height) / 2)
        End If
        Label12.Text = "Witaj, " & Forma_podstawowa.user
        PokazOpis(opisKursu)
        Panel1.BringToFront()
    End Sub

    Private Sub PokazOpis(ByVal opis As Control)
        Panel3.Controls.Clear()
        Panel3.Controls.Add(opis)
    End Sub

    ''' <summary>
    ''' Puts the section into Panel2 once and raises it and Panel2 above the menu.
    ''' </summary>
    Private Sub PokazSekcje(ByVal sekcja As Control)
        If Not Panel2.Controls.Contains(sekcja) Then
            Panel2.Controls.Add(sekcja)
        End If
        sekcja.Show()
        sekcja.BringToFront()
        Panel2.BringToFront()
    End Sub

    Public Sub Refresh_form_cwiczenia()
        cwicz.Refresh_form()
    End Sub

    Public Sub Refresh_form_PzT()
        If sekcjaPzT IsNot Nothing Then sekcjaPzT.Refresh_form()
    End Sub

    Public Sub Refresh_form_techniki_mentalne()
        If sekcjaTM IsNot Nothing Then sekcjaTM.Refresh_form()
    End Sub

    Public Sub Refresh_form_techniki_pamieciowe()
        If sekcjaTP IsNot Nothing Then sekcjaTP.Refresh_form()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        PokazSekcje(cwicz)
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        If sekcjaPzT Is Nothing Then sekcjaPzT = New PracaZTekstem
        PokazSekcje(sekcjaPzT)
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        If sekcjaTP Is Nothing Then sekcjaTP = New Techniki_pamieciowe2
        PokazSekcje(sekcjaTP)
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        If sekcjaTM Is Nothing Then sekcjaTM = New Trening_mentalny_2
        PokazSekcje(sekcjaTM)
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        If sekcjaCzytelnia Is Nothing Then sekcjaCzytelnia = New Czytelnia
        PokazSekcje(sekcjaCzytelnia)
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        PokazSekcje(Panel4)
        Label11_Click(sender, e)
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        If sekcjaUstawienia Is Nothing Then
            ' Ustawienia's InitializeComponent gives NumericUpDown1 its 3, which its ValueChanged
            ' copies into DlugoscSekwencjiRytmu; the value read from ustawienia.cfg is kept.
            Dim dlugosc As Integer = Forma_podstawowa.DlugoscSekwencjiRytmu
            sekcjaUstawienia = New Ustawienia
            Forma_podstawowa.DlugoscSekwencjiRytmu = dlugosc
        End If
        PokazSekcje(sekcjaUstawienia)
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        Pomoc_strona.WebKitBrowser1.Url = New Uri(My.Application.Info.DirectoryPath + "/data/pomoc/kurs-szybkiego-czytania.html")
        Pomoc_strona.TopLevel = False
        Forma_podstawowa.Controls.Add(Pomoc_strona)
        Pomoc_strona.Show()
        Pomoc_strona.BringToFront()
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        Chat_form.TopLevel = False
        Forma_podstawowa.Controls.Add(Chat_form)
        Chat_form.Show()
        Chat_form.BringToFront()
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        Forma_podstawowa.Close()
    End Sub

    Private Sub Label1_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter
        PokazOpis(opisKursu)
    End Sub

    Private Sub Label6_MouseEnter(sender As Object, e As EventArgs) Handles Label6.MouseEnter
        PokazOpis(opisOsiagniec)
    End Sub

#Region "Osiągnięcia"
    ''' <summary>
    ''' Each tab builds its page anew, so it shows the results saved since it was last opened.
    ''' </summary>
    Private Sub PokazOsiagniecia(ByVal strona As Control)
        Panel5.Controls.Clear()
        Panel5.Controls.Add(strona)
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        PokazOsiagniecia(New osiagniecia_trening_pam)
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        PokazOsiagniecia(New osiagniecia_trening_pracztek)
    End Sub

    ''' <summary>
    ''' wykresDoosiagniec fills one chart area and four series: memory, concentration, visual field
    ''' and work with text.
    ''' </summary>
    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        Dim wykres As New Chart
        wykres.Dock = DockStyle.Fill
        wykres.ChartAreas.Add(New ChartArea("ChartArea1"))
        For Each nazwa As String In {"Pamięć", "Koncentracja", "Pole widzenia", "Praca z tekstem"}
            wykres.Series.Add(New Series(nazwa))
        Next
        wykres.Legends.Add(New Legend("Legend1") With {.ForeColor = Color.White})
        ' The colours of the designer's charts (zadanie1_TP), for the white Y labels wygenerujWykres sets.
        wykres.BackColor = Color.FromArgb(50, 50, 50)
        wykres.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
        Dim dane As New wykresDoosiagniec
        dane.zliczDatyPunkty()
        dane.wygenerujWykres(wykres)
        PokazOsiagniecia(wykres)
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        Panel1.BringToFront()
    End Sub
#End Region
End Class
