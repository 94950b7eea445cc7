''' <summary>
''' Sizes itself to fill its parent and serves as the text-work exercise screen. Each exercise row
''' is highlighted on hover and brings its menu control into Panel21. On click, a row plays a sound,
''' embeds its exercise form inside Forma_podstawowa and calls blokada. Load runs Refresh_form,
''' which empties the nine date lists, hands each one to Wykresy_postepu_Class.polaczenie2 with a
''' key and a label, then clears Panel21. Hover state is shared through the wybranyLabel fields,
''' picturebox and wybranabitmapa, so each hover first undoes the previous hover before applying its
''' own.
''' </summary>
Public Class PracaZTekstem
    ''' <summary>
    ''' The parent whose Resize event currently carries Osiagniecia_Resize, kept so that handler can
    ''' be detached when the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control

    ''' <summary>
    ''' Wired both to this control's own Resize and, through ParentChanged, to the parent's Resize,
    ''' so a size change on either side snaps the control back to the parent's client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Despite the name it sets height as well as width and pins Left to 0, leaving Top alone; with
    ''' no parent it does nothing. Example: a parent with a 1024x700 client area gives Left 0, Width
    ''' 1024, Height 700.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ParentChanged
        ' Detach from the old parent first; otherwise every reparenting would leave an old parent
        ' resizing this control, and that parent's event would keep a reference to it.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        ' Recorded even when Nothing, so the next change skips the RemoveHandler step when there
        ' was no parent.
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Size at once, because the new parent's Resize may not fire until its window actually
            ' changes size.
            Me.resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Win32 ShowScrollBar from user32: wBar selects the bar (SB_VERT here) and bShow True makes it
    ''' visible.
    ''' </summary>
    Public Declare Function ShowScrollBar Lib "user32" (ByVal hWnd As IntPtr, ByVal wBar As Integer, ByVal bShow As Boolean) As Boolean
    ''' <summary>
    ''' One date list per exercise, handed to polaczenie2 by Refresh_form; all are cleared on each
    ''' refresh, so dates from an earlier load do not pile up.
    ''' </summary>
    Dim cwiczenie1_daty As New List(Of Date)
    Dim cwiczenie2_Daty As New List(Of Date)
    Dim cwiczenie3_Daty As New List(Of Date)
    Dim cwiczenie4_Daty As New List(Of Date)
    Dim cwiczenie5_Daty As New List(Of Date)
    Dim cwiczenie6_Daty As New List(Of Date)
    Dim cwiczenie7_Daty As New List(Of Date)
    Dim cwiczenie8_Daty As New List(Of Date)
    Dim cwiczenie9_Daty As New List(Of Date)
    ''' <summary>
    ''' Field named like its type; in this class, Refresh_form is its only user.
    ''' </summary>
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    Dim poszerzaniePolaWidzenia As Integer
    ''' <summary>
    ''' Value for ShowScrollBar's wBar argument that selects the vertical bar.
    ''' </summary>
    Const SB_VERT As Integer = &H1

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it needs Panel3's window handle; reading Handle
        ' creates that handle if it does not exist yet.
        ShowScrollBar(Panel3.Handle, SB_VERT, True)
    End Sub

    Sub Refresh_form()
        ' The clear order differs from the call order below, but all nine lists are emptied before
        ' any polaczenie2 call, so each call receives an empty list.
        cwiczenie1_daty.Clear()
        cwiczenie2_Daty.Clear()
        cwiczenie7_Daty.Clear()
        cwiczenie8_Daty.Clear()
        cwiczenie3_Daty.Clear()
        cwiczenie4_Daty.Clear()
        cwiczenie5_Daty.Clear()
        cwiczenie6_Daty.Clear()
        cwiczenie9_Daty.Clear()


        ' Each call passes a key string, its list and a label. Each label here also ends a hover
        ' trio, e.g. Label11 with Label1, Label19 with Label2, Label25 with Label9 and Label26
        ' with Label28.
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie1", cwiczenie1_daty, Label11)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie2", cwiczenie2_Daty, Label25)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie3", cwiczenie3_Daty, Label19)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie4", cwiczenie4_Daty, Label20)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie5", cwiczenie5_Daty, Label21)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie6", cwiczenie6_Daty, Label22)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie7", cwiczenie7_Daty, Label23)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie8", cwiczenie8_Daty, Label24)
        Wykresy_postepu_Class.polaczenie2("PzT_cwiczenie9", cwiczenie9_Daty, Label26)
        ' Emptying Panel21 removes whatever menu was shown. The next hover then takes the Else
        ' branch, calls refreshMe and re-adds the menu; the menu objects themselves stay in their
        ' fields.
        Panel21.Controls.Clear()
    End Sub
    Private Sub PracaZTekstem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Refresh_form has no access modifier, so it is Public and can be rerun from elsewhere;
        ' Load is only its first run.
        Refresh_form()
    End Sub
#Region "przejścia do ekranów"

    ''' <summary>
    ''' The one row that opens no exercise: it plays a different sound and brings Menu_glowne's
    ''' Panel1 to the front instead of embedding a form.
    ''' </summary>
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' Given only a path, My.Computer.Audio.Play plays in the background, so navigation
        ' continues without waiting for the sound; the path is relative to the application
        ' directory.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")

        Menu_glowne.Panel1.BringToFront()

    End Sub
    ''' <summary>
    ''' Every exercise click follows the same order: sound, TopLevel False, add to Forma_podstawowa,
    ''' Show, then Forma_podstawowa.blokada.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        ' A Form must have TopLevel set to False before WinForms lets it be added to another
        ' control's Controls collection; adding a top-level form throws.
        Odnajdowanie_slowa_cwiczenie1.TopLevel = False
        ' Both forms are reached through their default instances, so repeated clicks work on the
        ' same exercise object rather than a new one.
        Forma_podstawowa.Controls.Add(Odnajdowanie_slowa_cwiczenie1)

        Odnajdowanie_slowa_cwiczenie1.Show()
        Forma_podstawowa.blokada()
    End Sub
    ''' <summary>
    ''' Same order as Label1_Click, embedding roszerzone_slowa.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        roszerzone_slowa.TopLevel = False
        Forma_podstawowa.Controls.Add(roszerzone_slowa)

        roszerzone_slowa.Show()
        Forma_podstawowa.blokada()

    End Sub
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Czytanie_slow_cwiczenie4.TopLevel = False
        Forma_podstawowa.Controls.Add(Czytanie_slow_cwiczenie4)

        Czytanie_slow_cwiczenie4.Show()
        Forma_podstawowa.blokada()
    End Sub
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Slowo_obrazek.TopLevel = False
        Forma_podstawowa.Controls.Add(Slowo_obrazek)

        Slowo_obrazek.Show()
        Forma_podstawowa.blokada()

    End Sub
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        PzT_czytanieOdTylu.TopLevel = False
        Forma_podstawowa.Controls.Add(PzT_czytanieOdTylu)

        PzT_czytanieOdTylu.Show()
        Forma_podstawowa.blokada()
    End Sub
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        PzT_wyszukiwanieprzedrostkow.TopLevel = False
        Forma_podstawowa.Controls.Add(PzT_wyszukiwanieprzedrostkow)

        PzT_wyszukiwanieprzedrostkow.Show()
        Forma_podstawowa.blokada()
    End Sub
    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        DopasowanieSlowZdan.TopLevel = False
        Forma_podstawowa.Controls.Add(DopasowanieSlowZdan)

        DopasowanieSlowZdan.Show()
        Forma_podstawowa.blokada()
    End Sub
    ''' <summary>
    ''' Same order as Label1_Click, embedding cwiczenie9_pracaztekstem.
    ''' </summary>
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        cwiczenie9_pracaztekstem.TopLevel = False
        Forma_podstawowa.Controls.Add(cwiczenie9_pracaztekstem)
        cwiczenie9_pracaztekstem.Show()
        Forma_podstawowa.blokada()
    End Sub
    'pracaztekstem
    Private Sub Label28_Click(sender As Object, e As EventArgs) Handles Label28.Click

        ' Same order as Label1_Click, embedding Cwiczenie10_listaslow; this row's hover pairs it
        ' with zadanie10_PZT_menu.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Cwiczenie10_listaslow.TopLevel = False
        Forma_podstawowa.Controls.Add(Cwiczenie10_listaslow)
        Cwiczenie10_listaslow.Show()
        Forma_podstawowa.blokada()
    End Sub

#End Region
#Region "obszary kontrolne"
    ''' <summary>
    ''' The label trio darkened by the latest hover. These start as detached placeholder Labels, so
    ''' the first hover's restore step recolors labels nobody sees instead of hitting Nothing.
    ''' </summary>
    Dim wybranyLabel As New Label
    Dim wybranyLabel1 As New Label
    Dim wybranyLabel2 As New Label
    ''' <summary>
    ''' Original image of the currently darkened PictureBox, held while that box shows the dark
    ''' button resource; Nothing until the first hover.
    ''' </summary>
    Dim wybranabitmapa As Bitmap
    ''' <summary>
    ''' The currently darkened PictureBox, initially a detached placeholder, so the first restore
    ''' puts Nothing on an unseen box.
    ''' </summary>
    Dim picturebox As New PictureBox


    ''' <summary>
    ''' Every MouseEnter handler here runs the same steps. It sets the previous trio back to light
    ''' blue (105,189,255), records and darkens the new trio to (50,50,50), gives the previous
    ''' PictureBox back its saved image, saves this box's image and swaps in the dark button, then
    ''' shows the paired menu.
    ''' </summary>
    Private Sub Label1_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)


        wybranyLabel = Label1
        wybranyLabel1 = Label10
        wybranyLabel2 = Label11


        Label1.BackColor = Color.FromArgb(50, 50, 50)
        Label10.BackColor = Color.FromArgb(50, 50, 50)
        Label11.BackColor = Color.FromArgb(50, 50, 50)

        ' Must run before wybranabitmapa is overwritten below; reversing the order would give the
        ' old box this box's image.
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox1.BackColor = Color.FromArgb(50, 50, 50)

        picturebox = PictureBox1
        ' Saved before the dark resource is assigned, so the original survives. Entering the same
        ' row twice restores the original first, then saves and darkens it again, so nothing is
        ' lost.
        wybranabitmapa = PictureBox1.Image
        PictureBox1.Image = My.Resources.button_PracZtek_ciemny
        ' Contains is true when the menu is already a child of Panel21; then it is only raised.
        ' refreshMe runs only when the menu is added, on the first hover after start or after
        ' Refresh_form cleared the panel.
        If Panel21.Contains(zadanie1_PZT_menu) Then
            zadanie1_PZT_menu.BringToFront()
        Else
            zadanie1_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie1_PZT_menu)
            zadanie1_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as Label1_MouseEnter for the Label2, Label12, Label19 trio, PictureBox2 and
    ''' zadanie3_PZT_menu.
    ''' </summary>
    Private Sub Label2_MouseEnter(sender As Object, e As EventArgs) Handles Label2.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label2
        wybranyLabel1 = Label12
        wybranyLabel2 = Label19
        Label2.BackColor = Color.FromArgb(50, 50, 50)
        Label12.BackColor = Color.FromArgb(50, 50, 50)
        Label19.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox2.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox2
        wybranabitmapa = PictureBox2.Image
        PictureBox2.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie3_PZT_menu) Then
            zadanie3_PZT_menu.BringToFront()
        Else
            zadanie3_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie3_PZT_menu)
            zadanie3_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the Label3, Label13, Label20 trio, PictureBox3 and zadanie4_PZT_menu.
    ''' </summary>
    Private Sub Label3_MouseEnter(sender As Object, e As EventArgs) Handles Label3.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label3
        wybranyLabel1 = Label13
        wybranyLabel2 = Label20
        Label3.BackColor = Color.FromArgb(50, 50, 50)
        Label13.BackColor = Color.FromArgb(50, 50, 50)
        Label20.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox3.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox3
        wybranabitmapa = PictureBox3.Image
        PictureBox3.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie4_PZT_menu) Then
            zadanie4_PZT_menu.BringToFront()
        Else
            zadanie4_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie4_PZT_menu)
            zadanie4_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the Label4, Label14, Label21 trio, PictureBox4 and zadanie5_PZT_menu.
    ''' </summary>
    Private Sub Label4_MouseEnter(sender As Object, e As EventArgs) Handles Label4.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label4
        wybranyLabel1 = Label14
        wybranyLabel2 = Label21
        Label4.BackColor = Color.FromArgb(50, 50, 50)
        Label14.BackColor = Color.FromArgb(50, 50, 50)
        Label21.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox4.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox4
        wybranabitmapa = PictureBox4.Image
        PictureBox4.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie5_PZT_menu) Then
            zadanie5_PZT_menu.BringToFront()
        Else
            zadanie5_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie5_PZT_menu)
            zadanie5_PZT_menu.BringToFront()
        End If

    End Sub
    ''' <summary>
    ''' Same steps for the Label5, Label15, Label22 trio, PictureBox5 and zadanie6_PZT_menu.
    ''' </summary>
    Private Sub Label5_MouseEnter(sender As Object, e As EventArgs) Handles Label5.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label5
        wybranyLabel1 = Label15
        wybranyLabel2 = Label22
        Label5.BackColor = Color.FromArgb(50, 50, 50)
        Label15.BackColor = Color.FromArgb(50, 50, 50)
        Label22.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox5.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox5
        wybranabitmapa = PictureBox5.Image
        PictureBox5.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie6_PZT_menu) Then
            zadanie6_PZT_menu.BringToFront()
        Else
            zadanie6_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie6_PZT_menu)
            zadanie6_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the Label6, Label16, Label23 trio, PictureBox6 and zadanie7_PZT_menu.
    ''' </summary>
    Private Sub Label6_MouseEnter(sender As Object, e As EventArgs) Handles Label6.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label6
        wybranyLabel1 = Label16
        wybranyLabel2 = Label23
        Label6.BackColor = Color.FromArgb(50, 50, 50)
        Label16.BackColor = Color.FromArgb(50, 50, 50)
        Label23.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox6.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox6
        wybranabitmapa = PictureBox6.Image
        PictureBox6.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie7_PZT_menu) Then
            zadanie7_PZT_menu.BringToFront()
        Else
            zadanie7_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie7_PZT_menu)
            zadanie7_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the Label8, Label17, Label24 trio, PictureBox7 and zadanie8_PZT_menu.
    ''' </summary>
    Private Sub Label8_MouseEnter(sender As Object, e As EventArgs) Handles Label8.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label8
        wybranyLabel1 = Label17
        wybranyLabel2 = Label24
        Label8.BackColor = Color.FromArgb(50, 50, 50)
        Label17.BackColor = Color.FromArgb(50, 50, 50)
        Label24.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox7.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox7
        wybranabitmapa = PictureBox7.Image
        PictureBox7.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie8_PZT_menu) Then
            zadanie8_PZT_menu.BringToFront()
        Else
            zadanie8_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie8_PZT_menu)
            zadanie8_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the Label9, Label18, Label25 trio, PictureBox8 and zadanie9_PZT_menu.
    ''' </summary>
    Private Sub Label9_MouseEnter(sender As Object, e As EventArgs) Handles Label9.MouseEnter


        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)


        wybranyLabel = Label9
        wybranyLabel1 = Label18
        wybranyLabel2 = Label25


        Label9.BackColor = Color.FromArgb(50, 50, 50)
        Label18.BackColor = Color.FromArgb(50, 50, 50)
        Label25.BackColor = Color.FromArgb(50, 50, 50)

        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox8.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox8
        wybranabitmapa = PictureBox8.Image
        PictureBox8.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie9_PZT_menu) Then
            zadanie9_PZT_menu.BringToFront()
        Else
            zadanie9_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie9_PZT_menu)
            zadanie9_PZT_menu.BringToFront()
        End If
    End Sub
    'pracaztekstem
    Private Sub Label28_MouseEnter(sender As Object, e As EventArgs) Handles Label28.MouseEnter

        ' Same steps for the Label28, Label27, Label26 trio, PictureBox10 and zadanie10_PZT_menu.
        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)

        wybranyLabel = Label28
        wybranyLabel1 = Label27
        wybranyLabel2 = Label26
        Label28.BackColor = Color.FromArgb(50, 50, 50)
        Label27.BackColor = Color.FromArgb(50, 50, 50)
        Label26.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox10.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox10
        wybranabitmapa = PictureBox10.Image
        PictureBox10.Image = My.Resources.button_PracZtek_ciemny
        If Panel21.Contains(zadanie10_PZT_menu) Then
            zadanie10_PZT_menu.BringToFront()
        Else
            zadanie10_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie10_PZT_menu)
            zadanie10_PZT_menu.BringToFront()
        End If
    End Sub
#End Region
#Region "wywolanie menu kontektsowego"
    ''' <summary>
    ''' One menu control per exercise row, created with this screen and reused on every hover; only
    ''' its membership in Panel21 changes. There is no zadanie2 field: Label1 uses zadanie1, Label2
    ''' uses zadanie3, and so on up to Label28 with zadanie10. The zadanie3 field holds a
    ''' zadanie3_PZT_men instance.
    ''' </summary>
    Dim zadanie1_PZT_menu As New zadanie1_PZT_menu
    Dim zadanie3_PZT_menu As New zadanie3_PZT_men
    Dim zadanie4_PZT_menu As New zadanie4_PZT_menu
    Dim zadanie5_PZT_menu As New zadanie5_PZT_menu
    Dim zadanie6_PZT_menu As New zadanie6_PZT_menu
    Dim zadanie7_PZT_menu As New zadanie7_PZT_menu
    Dim zadanie8_PZT_menu As New zadanie8_PZT_menu
    Dim zadanie9_PZT_menu As New zadanie9_PZT_menu
    Dim zadanie10_PZT_menu As New zadanie10_PZT_menu

#End Region

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
