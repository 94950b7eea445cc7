' Builds a menu of mental-training exercises in which every row is three labels plus an icon.
' Hovering a row highlights it and shows that exercise's info control in Panel21, and clicking a
' row embeds the exercise form inside Forma_podstawowa and calls its blokada. On load,
' Refresh_form clears each exercise's date list, hands it with a name string and a row label to
' Wykresy_postepu_Class.polaczenie2, then empties Panel21. Every hover handler shares the
' wybranyLabel fields, picturebox and wybranabitmapa, which hold the previously highlighted row so
' the next hover can restore it before marking its own row. The form also keeps itself sized to
' its current parent and moves its resize subscription whenever the parent changes.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Trening_mentalny_2

    ''' <summary>
    ''' The parent whose Resize event currently carries Osiagniecia_Resize. It is kept so the
    ''' handler can be detached from that exact parent once the form is moved elsewhere.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' Runs for this form's own Resize through Handles, and for the parent's Resize through the
    ''' AddHandler in Osiagniecia_ParentChanged. Either way it re-fits the form to the parent's
    ''' client area.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Despite the name, this sets the height as well as the width, and it pins the left edge to 0
    ''' while leaving Top unchanged. It does nothing while the form has no parent. For example, a
    ''' parent whose client area is 1024x700 gives Left 0, Width 1024 and Height 700.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' The order matters. The old parent's handler is removed before _lastParent is overwritten,
    ''' otherwise that parent could no longer be reached and would keep resizing this form. Moving
    ''' from panel A to panel B detaches from A, attaches to B and fits to B at once, because B may
    ''' not raise Resize again on its own. When the form is removed (Parent becomes Nothing), it is
    ''' only detached.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If _lastParent IsNot Nothing Then RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    ''' <summary>
    ''' Holds one date list per exercise row, all passed to polaczenie2 in Refresh_form. The
    ''' numbering has no 10, and rows 12 to 14 get throwaway lists instead of fields.
    ''' </summary>
    Private cwiczenie1_daty As List(Of Date) = New List(Of Date)
    Private cwiczenie2_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie3_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie4_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie5_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie6_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie7_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie8_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie9_Daty As List(Of Date) = New List(Of Date)
    Private cwiczenie11_Daty As List(Of Date) = New List(Of Date)
    ''' <summary>
    ''' The field shares its type's name. Inside this class the name binds to the field, so every
    ''' Wykresy_postepu_Class call below goes to this one instance.
    ''' </summary>
    Private Wykresy_postepu_Class As Wykresy_postepu_Class = New Wykresy_postepu_Class
    ''' <summary>
    ''' Passed as the bar selector to ShowScrollBar in the constructor.
    ''' </summary>
    Private Const SB_VERT = 1
    Dim poszerzaniePolaWidzenia As Integer
    ''' <summary>
    ''' The three labels of the row that is currently highlighted. They start as detached dummy
    ''' Labels so the first hover's restore step recolours something harmless instead of hitting
    ''' Nothing.
    ''' </summary>
    Dim wybranyLabel As Label = New Label()
    Dim wybranyLabel1 As Label = New Label()
    Dim wybranyLabel2 As Label = New Label()
    ''' <summary>
    ''' The image the highlighted icon showed before it was replaced by the dark button image. It is
    ''' Nothing until the first hover.
    ''' </summary>
    Dim wybranabitmapa As Bitmap
    ''' <summary>
    ''' The icon of the highlighted row. It starts as a detached dummy, so the first hover writes
    ''' the still-Nothing wybranabitmapa onto a control that is never displayed.
    ''' </summary>
    Dim picturebox As PictureBox = New PictureBox()

    ''' <summary>
    ''' Holds one info control per row. Each is created once with the form and reused: a hover adds
    ''' it to Panel21 the first time and later only brings it forward. Field numbers and type
    ''' numbers are offset; for example, zadanie3_PZT_menu holds a zadanie2_TrenMentalny and belongs
    ''' to row 2.
    ''' </summary>
    Private zadanie1_TrenMentalny_menu As zadanie1_TrenMentalny_menu = New zadanie1_TrenMentalny_menu
    Private zadanie3_PZT_menu As zadanie2_TrenMentalny = New zadanie2_TrenMentalny
    Private zadanie4_PZT_menu As zadanie3_TrenMentalny = New zadanie3_TrenMentalny
    Private zadanie5_PZT_menu As zadanie4_TrenMentalny = New zadanie4_TrenMentalny
    Private zadanie6_PZT_menu As zadanie5_TrenMentalny = New zadanie5_TrenMentalny
    Private zadanie7_PZT_menu As zadanie6_TrenMentalny = New zadanie6_TrenMentalny
    Private zadanie8_PZT_menu As zadanie7_TrenMentalny = New zadanie7_TrenMentalny
    Private zadanie9_PZT_menu As zadanie8_TrenMentalny = New zadanie8_TrenMentalny
    Private zadanie10_PZT_menu As zadanie9_TrenMentalny = New zadanie9_TrenMentalny
    Private zadanie11_PZT_menu As cwiczenie11_TM_menu_info = New cwiczenie11_TM_menu_info
    Private Ukladanka_cwiczneie12_info As Ukladanka_cwiczneie12_info = New Ukladanka_cwiczneie12_info
    Private dopasowanie_info_UC As dopasowanie_info_UC = New dopasowanie_info_UC
    Private strzalki_ucf As strzalki_ucf = New strzalki_ucf

    Public Shared Function ShowScrollBar(ByVal hWnd As IntPtr, ByVal wBar As Integer, ByVal bShow As Boolean) As Boolean
        Dim retour As Boolean
        Return retour
    End Function

    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ShowScrollBar(Me.Panel3.Handle, SB_VERT, True)
        ' Mono leaves the rows below Panel3's bottom out of the scroll extent, so it is given here.
        Panel3.AutoScrollMinSize = New Size(0, Panel45.Bottom + Panel3.AutoScrollMargin.Height)

    End Sub
    ''' <summary>
    ''' Callable from outside the form and run on Load. It rebuilds the date display and empties
    ''' Panel21. Clearing Panel21 means the next hover on any row re-adds its info control and calls
    ''' refreshMe again. The highlight fields are not reset, so the last hovered row stays dark
    ''' until another row is hovered.
    ''' </summary>
    Sub Refresh_form()


        ' Each list is emptied before polaczenie2 gets it, so every refresh starts from an empty
        ' list rather than carrying dates over from the previous refresh.
        cwiczenie1_daty.Clear()
        cwiczenie2_Daty.Clear()
        cwiczenie7_Daty.Clear()
        cwiczenie8_Daty.Clear()
        cwiczenie3_Daty.Clear()
        cwiczenie4_Daty.Clear()
        cwiczenie5_Daty.Clear()
        cwiczenie6_Daty.Clear()
        cwiczenie9_Daty.Clear()
        cwiczenie11_Daty.Clear()

        ' Each call pairs a name string with that exercise's date list and the "-" label shown
        ' after "Ostatnio:" in its row.
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne", cwiczenie1_daty, Label11)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_WiekszeMniejszeRowne", cwiczenie2_Daty, Label19)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_sekwencje", cwiczenie3_Daty, Label20)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_podobienstwa", cwiczenie4_Daty, Label21)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_poszukiwanieliter", cwiczenie5_Daty, Label22)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_SumowanieKostek", cwiczenie6_Daty, Label23)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_cwiczenie7", cwiczenie7_Daty, Label24)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_UkladyKwadratow", cwiczenie8_Daty, Label25)
        Wykresy_postepu_Class.polaczenie2("TM_cwiczenie9", cwiczenie9_Daty, Label26)
        Wykresy_postepu_Class.polaczenie2("TM_cwiczenie11", cwiczenie11_Daty, Label29)
        ' Rows 12 to 14 get a fresh empty list on each call, so this form keeps none of their
        ' dates.
        Wykresy_postepu_Class.polaczenie2("TM_cwiczenie12", New List(Of Date), Label32)
        Wykresy_postepu_Class.polaczenie2("TM_cwiczenie13", New List(Of Date), Label35)
        Wykresy_postepu_Class.polaczenie2("TM_cwiczenie14", New List(Of Date), Label38)


        ' Controls.Clear detaches the info controls without disposing them. The fields still
        ' reference the same instances, which go back through the Contains check on the next
        ' hover.
        Panel21.Controls.Clear()

    End Sub
    Private Sub Trening_mentalny_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Refresh_form()

    End Sub
    ''' <summary>
    ''' Back button. It plays its own switch sound and raises Menu_glowne.Panel1 above this form.
    ''' Audio.Play defaults to background playback, so the switch does not wait for the sound.
    ''' </summary>
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Panel1.BringToFront()
    End Sub
#Region "Lista Zmian Form 1"
    ''' <summary>
    ''' Launch pattern used by every row. TopLevel must be set to False before Controls.Add, because
    ''' WinForms refuses to parent a top-level form. Show comes after the add so the form appears
    ''' inside Forma_podstawowa rather than as its own window. blokada is called last, once the
    ''' exercise form is already in place.
    ''' </summary>
    Private Sub Label1_Click_1(sender As Object, e As EventArgs) Handles Label1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        Trening_mentalny_cwiczeni1.TopLevel = False
        Forma_podstawowa.Controls.Add(Trening_mentalny_cwiczeni1)
        Trening_mentalny_cwiczeni1.Show()
        Forma_podstawowa.blokada()

    End Sub
    ''' <summary>
    ''' Repeats Label1_Click exactly, so clicking the icon launches the same exercise as clicking
    ''' the row text.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        Trening_mentalny_cwiczeni1.TopLevel = False
        Forma_podstawowa.Controls.Add(Trening_mentalny_cwiczeni1)
        Trening_mentalny_cwiczeni1.Show()
        Forma_podstawowa.blokada()
    End Sub
    ''' <summary>
    ''' Hover pattern shared by every row. First the previously remembered labels go back to light
    ''' blue (105,189,255). This row's labels are then stored and darkened to (50,50,50). This order
    ''' is required: storing first would make the restore step hit the new row and leave the old one
    ''' dark.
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

        ' Restores the previous icon's saved image and colour, then saves this icon's image before
        ' swapping in the dark button. When the same row is hovered twice, the first line puts the
        ' original image back onto PictureBox1. The save two lines later therefore stores the
        ' original again rather than the dark copy.
        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox1.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox1
        wybranabitmapa = PictureBox1.Image
        PictureBox1.Image = My.Resources.Resources.button_koncentracja_ciemny

        ' The info control is added once. refreshMe runs only on that first add, or after
        ' Refresh_form has cleared Panel21, and it runs before the control joins the panel. Later
        ' hovers only bring the control to the front.
        If Panel21.Contains(zadanie1_TrenMentalny_menu) Then
            zadanie1_TrenMentalny_menu.BringToFront()
        Else
            zadanie1_TrenMentalny_menu.refreshMe()
            Panel21.Controls.Add(zadanie1_TrenMentalny_menu)
            zadanie1_TrenMentalny_menu.BringToFront()
        End If
    End Sub
#End Region
#Region "Lista Zmian Form 2"

    ''' <summary>
    ''' This launch variant also removes the control box and border and docks the form to fill
    ''' Forma_podstawowa. Forms launched by the shorter variant keep their own border, size and
    ''' position.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        trening_mentalny_cwiczenie2.ControlBox = False
        trening_mentalny_cwiczenie2.TopLevel = False
        trening_mentalny_cwiczenie2.FormBorderStyle = FormBorderStyle.None
        trening_mentalny_cwiczenie2.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(trening_mentalny_cwiczenie2)
        trening_mentalny_cwiczenie2.Show()
        Forma_podstawowa.blokada()
    End Sub
    ''' <summary>
    ''' Row 2 uses the same hover pattern with Label2, Label12, Label19 and PictureBox2, and shows
    ''' the zadanie2_TrenMentalny held in zadanie3_PZT_menu. Label19 is the label that Refresh_form
    ''' passes with the WiekszeMniejszeRowne name.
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
        PictureBox2.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie3_PZT_menu) Then
            zadanie3_PZT_menu.BringToFront()
        Else
            zadanie3_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie3_PZT_menu)
            zadanie3_PZT_menu.BringToFront()
        End If
    End Sub
#End Region
#Region "Lista Zmian Form 3"
    ''' <summary>
    ''' Row 3 uses Label3, Label13 and Label20 and shows the zadanie3_TrenMentalny held in
    ''' zadanie4_PZT_menu. Label20 pairs with the sekwencje name in Refresh_form.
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
        PictureBox3.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie4_PZT_menu) Then
            zadanie4_PZT_menu.BringToFront()
        Else
            zadanie4_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie4_PZT_menu)
            zadanie4_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the short launch variant, setting only TopLevel, so gra_w_kolory keeps its designed
    ''' border and size.
    ''' </summary>
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        gra_w_kolory.TopLevel = False
        Forma_podstawowa.Controls.Add(gra_w_kolory)
        gra_w_kolory.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 4"
    ''' <summary>
    ''' Row 4 uses Label4, Label14 and Label21 and shows the zadanie4_TrenMentalny held in
    ''' zadanie5_PZT_menu. Label21 pairs with the podobienstwa name.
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
        PictureBox4.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie5_PZT_menu) Then
            zadanie5_PZT_menu.BringToFront()
        Else
            zadanie5_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie5_PZT_menu)
            zadanie5_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the short launch variant for Wybieranie_takich_samych_kwadratow, so that form keeps its
    ''' own bounds.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        Wybieranie_takich_samych_kwadratow.TopLevel = False
        Forma_podstawowa.Controls.Add(Wybieranie_takich_samych_kwadratow)
        Wybieranie_takich_samych_kwadratow.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 5"
    ''' <summary>
    ''' Row 5 uses Label5, Label15 and Label22 and shows the zadanie5_TrenMentalny held in
    ''' zadanie6_PZT_menu. Label22 pairs with the poszukiwanieliter name.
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
        PictureBox5.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie6_PZT_menu) Then
            zadanie6_PZT_menu.BringToFront()
        Else
            zadanie6_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie6_PZT_menu)
            zadanie6_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the full launch variant, so OdnajdowanieLiter fills Forma_podstawowa with no border.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        OdnajdowanieLiter.ControlBox = False
        OdnajdowanieLiter.TopLevel = False
        OdnajdowanieLiter.FormBorderStyle = FormBorderStyle.None
        OdnajdowanieLiter.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(OdnajdowanieLiter)
        OdnajdowanieLiter.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 6"
    ''' <summary>
    ''' Row 6 uses Label6, Label16 and Label23 and shows the zadanie6_TrenMentalny held in
    ''' zadanie7_PZT_menu. Label23 pairs with the SumowanieKostek name.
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
        PictureBox6.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie7_PZT_menu) Then
            zadanie7_PZT_menu.BringToFront()
        Else
            zadanie7_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie7_PZT_menu)
            zadanie7_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the full launch variant, docking Kosci_sumowaniewpamieci to fill the host.
    ''' </summary>
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        Kosci_sumowaniewpamieci.ControlBox = False
        Kosci_sumowaniewpamieci.TopLevel = False
        Kosci_sumowaniewpamieci.FormBorderStyle = FormBorderStyle.None
        Kosci_sumowaniewpamieci.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(Kosci_sumowaniewpamieci)
        Kosci_sumowaniewpamieci.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 7"
    ''' <summary>
    ''' Row 7 uses Label8 as its title, because Label7 is the back button. Its other labels are
    ''' Label17 and Label24, and it shows the zadanie7_TrenMentalny held in zadanie8_PZT_menu.
    ''' Label24 pairs with the cwiczenie7 name.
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
        PictureBox7.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie8_PZT_menu) Then
            zadanie8_PZT_menu.BringToFront()
        Else
            zadanie8_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie8_PZT_menu)
            zadanie8_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the full launch variant for segregacja.
    ''' </summary>
    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        segregacja.ControlBox = False
        segregacja.TopLevel = False
        segregacja.FormBorderStyle = FormBorderStyle.None
        segregacja.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(segregacja)
        segregacja.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 8"
    ''' <summary>
    ''' Row 8 uses Label9, Label18 and Label25 and shows the zadanie8_TrenMentalny held in
    ''' zadanie9_PZT_menu. Label25 pairs with Techniki_pamieciowe_UkladyKwadratow.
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
        PictureBox8.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie9_PZT_menu) Then
            zadanie9_PZT_menu.BringToFront()
        Else
            zadanie9_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie9_PZT_menu)
            zadanie9_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the full launch variant for zapamietywanie_polozenia.
    ''' </summary>
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        zapamietywanie_polozenia.ControlBox = False
        zapamietywanie_polozenia.TopLevel = False
        zapamietywanie_polozenia.FormBorderStyle = FormBorderStyle.None
        zapamietywanie_polozenia.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(zapamietywanie_polozenia)
        zapamietywanie_polozenia.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 9"
    ''' <summary>
    ''' Row 9 numbers its labels downward: Label28 is the title and Label26 is the label that
    ''' Refresh_form pairs with TM_cwiczenie9. Its icon is PictureBox10, and it shows the
    ''' zadanie9_TrenMentalny held in zadanie10_PZT_menu.
    ''' </summary>
    Private Sub Label28_MouseEnter(sender As Object, e As EventArgs) Handles Label28.MouseEnter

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
        PictureBox10.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie10_PZT_menu) Then
            zadanie10_PZT_menu.BringToFront()
        Else
            zadanie10_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie10_PZT_menu)
            zadanie10_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the full launch variant for Zapamietywanie_Obiektow.
    ''' </summary>
    Private Sub Label28_Click(sender As Object, e As EventArgs) Handles Label28.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        Zapamietywanie_Obiektow.ControlBox = False
        Zapamietywanie_Obiektow.TopLevel = False
        Zapamietywanie_Obiektow.FormBorderStyle = FormBorderStyle.None
        Zapamietywanie_Obiektow.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(Zapamietywanie_Obiektow)
        Zapamietywanie_Obiektow.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 10"
    ''' <summary>
    ''' Row 10 uses Label31, Label30 and Label29 with PictureBox11. Label29 pairs with
    ''' TM_cwiczenie11, and the row shows the cwiczenie11_TM_menu_info held in zadanie11_PZT_menu.
    ''' </summary>
    Private Sub Label31_MouseEnter(sender As Object, e As EventArgs) Handles Label31.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)


        wybranyLabel = Label31
        wybranyLabel1 = Label30
        wybranyLabel2 = Label29

        Label31.BackColor = Color.FromArgb(50, 50, 50)
        Label30.BackColor = Color.FromArgb(50, 50, 50)
        Label29.BackColor = Color.FromArgb(50, 50, 50)


        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox11.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox11
        wybranabitmapa = PictureBox11.Image
        PictureBox11.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(zadanie11_PZT_menu) Then
            zadanie11_PZT_menu.BringToFront()
        Else
            zadanie11_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie11_PZT_menu)
            zadanie11_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the full launch variant for cwiczenie11_wyborRodzajuMatematycznego.
    ''' </summary>
    Private Sub Label31_Click(sender As Object, e As EventArgs) Handles Label31.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        cwiczenie11_wyborRodzajuMatematycznego.ControlBox = False
        cwiczenie11_wyborRodzajuMatematycznego.TopLevel = False
        cwiczenie11_wyborRodzajuMatematycznego.FormBorderStyle = FormBorderStyle.None
        cwiczenie11_wyborRodzajuMatematycznego.Dock = DockStyle.Fill
        Forma_podstawowa.Controls.Add(cwiczenie11_wyborRodzajuMatematycznego)
        cwiczenie11_wyborRodzajuMatematycznego.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 11"
    ''' <summary>
    ''' Row 11 uses Label34, Label33 and Label32 with PictureBox12. Label32 pairs with
    ''' TM_cwiczenie12. Its info control is Ukladanka_cwiczneie12_info, a field named like its own
    ''' type, so the name refers to the field here.
    ''' </summary>
    Private Sub Label34_MouseEnter(sender As Object, e As EventArgs) Handles Label34.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)


        wybranyLabel = Label34
        wybranyLabel1 = Label33
        wybranyLabel2 = Label32

        Label34.BackColor = Color.FromArgb(50, 50, 50)
        Label33.BackColor = Color.FromArgb(50, 50, 50)
        Label32.BackColor = Color.FromArgb(50, 50, 50)

        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox12.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox12
        wybranabitmapa = PictureBox12.Image
        PictureBox12.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(Ukladanka_cwiczneie12_info) Then
            Ukladanka_cwiczneie12_info.BringToFront()
        Else
            Ukladanka_cwiczneie12_info.refreshMe()
            Panel21.Controls.Add(Ukladanka_cwiczneie12_info)
            Ukladanka_cwiczneie12_info.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the short launch variant, so ukladanka keeps its own border and size.
    ''' </summary>
    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        ukladanka.TopLevel = False
        Forma_podstawowa.Controls.Add(ukladanka)
        ukladanka.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 12"
    ''' <summary>
    ''' Row 12 stores Label36 as the third label and darkens Label35 as well, which is the label
    ''' that Refresh_form pairs with TM_cwiczenie13. All three are restored by the next hover on any
    ''' row.
    ''' </summary>
    Private Sub Label37_MouseEnter(sender As Object, e As EventArgs) Handles Label37.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)


        wybranyLabel = Label37
        wybranyLabel1 = Label35
        wybranyLabel2 = Label36

        Label37.BackColor = Color.FromArgb(50, 50, 50)
        Label35.BackColor = Color.FromArgb(50, 50, 50)
        Label36.BackColor = Color.FromArgb(50, 50, 50)


        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox13.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox13
        wybranabitmapa = PictureBox13.Image
        PictureBox13.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(dopasowanie_info_UC) Then
            dopasowanie_info_UC.BringToFront()
        Else
            dopasowanie_info_UC.refreshMe()
            Panel21.Controls.Add(dopasowanie_info_UC)
            dopasowanie_info_UC.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the short launch variant for dopasowanie_form.
    ''' </summary>
    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        dopasowanie_form.TopLevel = False
        Forma_podstawowa.Controls.Add(dopasowanie_form)
        dopasowanie_form.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region
#Region "Lista Zmian Form 13"
    ''' <summary>
    ''' Fires on Label40 but stores Label39 as the first label. Label38 is the label that
    ''' Refresh_form pairs with TM_cwiczenie14. All three are darkened and are restored together on
    ''' the next hover, whichever order they were stored in.
    ''' </summary>
    Private Sub Label40_MouseEnter(sender As Object, e As EventArgs) Handles Label40.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)


        wybranyLabel = Label39
        wybranyLabel1 = Label38
        wybranyLabel2 = Label40

        Label39.BackColor = Color.FromArgb(50, 50, 50)
        Label38.BackColor = Color.FromArgb(50, 50, 50)
        Label40.BackColor = Color.FromArgb(50, 50, 50)

        picturebox.Image = wybranabitmapa
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        PictureBox14.BackColor = Color.FromArgb(50, 50, 50)
        picturebox = PictureBox14
        wybranabitmapa = PictureBox14.Image
        PictureBox14.Image = My.Resources.Resources.button_koncentracja_ciemny

        If Panel21.Contains(strzalki_ucf) Then
            strzalki_ucf.BringToFront()
        Else
            strzalki_ucf.refreshMe()
            Panel21.Controls.Add(strzalki_ucf)
            strzalki_ucf.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Uses the short launch variant for strzalki, the last row, which keeps its own bounds inside
    ''' Forma_podstawowa.
    ''' </summary>
    Private Sub Label40_Click(sender As Object, e As EventArgs) Handles Label40.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\" & "Switch19-intermed-5265_hifi.wav")
        strzalki.TopLevel = False
        Forma_podstawowa.Controls.Add(strzalki)
        strzalki.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

End Class
