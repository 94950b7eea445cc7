''' <summary>
''' Common frame of the thirty course days (dzien1 ... dzien30). A day is opened from cwicz inside
''' Forma_podstawowa. PictureBox6 starts the eye exercise (cwiczenie_oczu), which hands over to the
''' day's first task. Every task adds its points to punkty_suma, ListaPunktow and najlepszeWyniki
''' and enables PictureBox2; PictureBox2 then sets up the next task from kroki. After the last task
''' the day is saved as done (DzienneCwiczenia_class.ZapiszDzien) and a summary is shown.
''' The exercise area is Panel3_nieRes; days 6-30 (except 11) reach it under the name Panel3.
''' </summary>
Public Class dzien_baza
    Public punkty_suma As Integer = 0
    Public ListaPunktow As New List(Of Integer)
    Public najlepszeWyniki As New List(Of Integer)

    ''' <summary>
    ''' The tasks after the first one, in order; each entry puts its exercise into the panel.
    ''' </summary>
    Protected kroki As New List(Of Action)
    Private krok As Integer = 0
    Protected pods As New Panel
    Private DzienneCwiczenia_class As New DzienneCwiczenia_class
    Private zapisany As Boolean = False

    ''' <summary>
    ''' The exercise area under the name used by days 6-30.
    ''' </summary>
    Public ReadOnly Property Panel3 As Panel
        Get
            Return Panel3_nieRes
        End Get
    End Property

    ''' <summary>
    ''' The day number, taken from the class name (dzien7 gives 7).
    ''' </summary>
    Public ReadOnly Property numerDnia As Integer
        Get
            Return CInt(Me.GetType().Name.Substring(5))
        End Get
    End Property

    ''' <summary>
    ''' The level the day's directly started tasks use.
    ''' </summary>
    Protected ReadOnly Property poziom As Integer
        Get
            Return DzienneCwiczenia_class.PoziomDnia(numerDnia)
        End Get
    End Property

    Private Sub dzien_baza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Parent IsNot Nothing Then Me.Dock = DockStyle.Fill
        Label2.Text = "Dzień " & numerDnia.ToString
        Label3.Text = punkty_suma.ToString
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' A task form (not an introduction) put into the panel without being shown, like the
    ''' mental-training forms some days start with, is shown here.
    ''' </summary>
    Private Sub Panel3_nieRes_ControlAdded(sender As Object, e As ControlEventArgs) Handles Panel3_nieRes.ControlAdded
        If TypeOf e.Control Is Form AndAlso Not e.Control.Visible Then
            CType(e.Control, Form).TopLevel = False
            e.Control.Show()
        End If
    End Sub

    ''' <summary>
    ''' Start of the day: the eye exercise fills the panel; when it ends it places the first task.
    ''' An earlier day's eye exercise ends disabled, and under Mono its Close then leaves it
    ''' undisposed, so it is disposed here and each day gets a new one.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        PictureBox6.Enabled = False
        Panel3_nieRes.Controls.Clear()
        My.Forms.cwiczenie_oczu = Nothing
        cwiczenie_oczu.TopLevel = False
        cwiczenie_oczu.FormBorderStyle = FormBorderStyle.None
        cwiczenie_oczu.Dock = DockStyle.Fill
        Panel3_nieRes.Controls.Add(cwiczenie_oczu)
        cwiczenie_oczu.Show()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        NastepnyKrok()
    End Sub

    ''' <summary>
    ''' Sets up the next task, or ends the day after the last one.
    ''' </summary>
    Public Sub NastepnyKrok()
        PictureBox2.Enabled = False
        PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        If krok < kroki.Count Then
            krok += 1
            kroki(krok - 1)()
        Else
            ZakonczDzien()
        End If
    End Sub

    ''' <summary>
    ''' A task with an introduction window: the window's button starts the task.
    ''' </summary>
    Protected Sub ZOpisem(ByVal opis As Form, ByVal cwiczenie As Control)
        Panel3_nieRes.Controls.Clear()
        opis.TopLevel = False
        Panel3_nieRes.Controls.Add(opis)
        opis.Location = New Point((Panel3_nieRes.Width - opis.Width) / 2, (Panel3_nieRes.Height - opis.Height) / 2)
        opis.Show()
        Panel3_nieRes.Controls.Add(cwiczenie)
        opis.BringToFront()
    End Sub

    ''' <summary>
    ''' A task without an introduction: it is put into the panel and started at once.
    ''' </summary>
    Protected Sub Bezposrednio(ByVal cwiczenie As Control, ByVal start As Action)
        Panel3_nieRes.Controls.Clear()
        If TypeOf cwiczenie Is Form Then
            CType(cwiczenie, Form).TopLevel = False
            cwiczenie.Dock = DockStyle.Fill
        End If
        Panel3_nieRes.Controls.Add(cwiczenie)
        If start IsNot Nothing Then start()
    End Sub

    ''' <summary>
    ''' Saves the day as done (once) and shows the summary.
    ''' </summary>
    Public Overridable Sub ZakonczDzien()
        If Not zapisany Then
            DzienneCwiczenia_class.ZapiszDzien(numerDnia)
            zapisany = True
        End If
        PokazPodsumowanie()
    End Sub

    ''' <summary>
    ''' Fills pods with each task's points against the record it had before and the day's total,
    ''' then puts it in the panel.
    ''' </summary>
    Protected Sub PokazPodsumowanie()
        Panel3_nieRes.Controls.Clear()
        DzienneCwiczenia_class.Podsumowanie(pods, numerDnia, ListaPunktow, najlepszeWyniki, punkty_suma)
        Panel3_nieRes.Controls.Add(pods)
        Label3.Text = punkty_suma.ToString
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Back in the course menu the results and the unlocked days are read again.
    ''' </summary>
    Private Sub dzien_baza_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Application.OpenForms().OfType(Of Menu_glowne).Any Then
            Menu_glowne.Refresh_form_cwiczenia()
        End If
        Forma_podstawowa.odblokuj()
    End Sub
End Class
