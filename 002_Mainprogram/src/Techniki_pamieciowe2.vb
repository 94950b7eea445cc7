' Hosts the memory-technique exercise menu as a user control that keeps itself sized to its
' parent's client area. Each exercise row is a group of three labels plus a picture box. Hovering
' a row highlights it, restores the row highlighted before and shows that exercise's description
' panel inside Panel21. Clicking a row embeds the exercise form in Forma_podstawowa. Refresh_form
' runs on Load, reloads the per-exercise date lists and results labels through
' Wykresy_postepu_Class and rebuilds some description panels, while the hover handlers share the
' wybrany* labels, picturebox and wybranabitmapa fields, which after the first hover point at the
' row highlighted last.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting

Public Class techniki_pamieciowe2
    Inherits System.Windows.Forms.UserControl

#Region "FORMA"

#Region "Poszerzanie Pola Widzenia"
#Region "Ogólne"
    ''' <summary>
    ''' Handles this control's own Resize and, once wired in the ParentChanged handler, the parent's
    ''' Resize as well, so a size change on either side snaps the control back to the parent's
    ''' client area. When the size already matches, setting Width and Height again raises no further
    ''' resize, so the re-entry stops there.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Fills the parent's whole client area from x = 0, while Top is left as it is. Does nothing
    ''' while the control has no parent, for example before it is added to a form. Example: a parent
    ''' client size of 800 x 600 gives Left 0, Width 800 and Height 600.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Not Me.Parent Is Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    ''' <summary>
    ''' Remembers the parent whose Resize event is currently wired, so the handler can be unhooked
    ''' from it when the control moves elsewhere.
    ''' </summary>
    Dim _lastParent As Control

    ''' <summary>
    ''' Moves the Resize subscription from the old parent to the new one. Unhooking first keeps a
    ''' former parent from resizing this control after it has been moved or removed. A new delegate
    ''' to the same method on the same instance matches the one added earlier, so RemoveHandler
    ''' finds it.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal  _
    e As System.EventArgs) Handles Me.ParentChanged
        If Not (_lastParent Is Nothing) Then
            RemoveHandler _lastParent.Resize, New EventHandler(AddressOf _
            Osiagniecia_Resize)
        End If
        ' Stored even when the new parent is Nothing, so the next parent change has nothing to
        ' unhook.
        _lastParent = Me.Parent
        If Not (Me.Parent Is Nothing) Then
            AddHandler Me.Parent.Resize, New EventHandler(AddressOf _
            Osiagniecia_Resize)
            ' Sizes the control at once rather than waiting for the parent's next resize.
            resizeToParentWidth()
        End If
    End Sub

#Region "kod Wycina ze wzgledu na problem z blokowaniem manipulowania kolka myszki w tym userkontrolu"
    Public Shared Function ShowScrollBar(ByVal hWnd As IntPtr, ByVal wBar As Integer, ByVal bShow As Boolean) As Boolean
    End Function
    Const SB_VERT As Integer = &H1

    ''' <summary>
    ''' InitializeComponent has to run first because the next step reads Panel3.Handle, which forces
    ''' the designer-created panel's window handle to be created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ShowScrollBar(Panel3.Handle, SB_VERT, True)
    End Sub
#End Region

#End Region

#End Region

#Region "Aktualizacja"
    ''' <summary>
    ''' Public, so other code can rebuild the progress data again after the Load handler has run it
    ''' once. The date lists are emptied before being handed to polaczenie2, so nothing from a
    ''' previous refresh remains in them.
    ''' </summary>
    Public Sub Refresh_form()
        cwiczenie1_daty.Clear()
        cwiczenie2_Daty.Clear()
        cwiczenie7_Daty.Clear()
        cwiczenie8_Daty.Clear()
        cwiczenie3_Daty.Clear()
        cwiczenie4_Daty.Clear()
        cwiczenie5_Daty.Clear()
        cwiczenie6_Daty.Clear()
        cwiczenie9_Daty.Clear()
        cwiczenie10_Daty.Clear()
        cwiczenie11_Daty.Clear()
        ' Each call pairs a table name with a date list and the "-" label of one row. Label11 is
        ' row 1, Label19 to Label26 are rows 2 to 9, Label29 and Label33 rows 10 and 11.
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_zapamietywanieCiagow", cwiczenie1_daty, Label11)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_KwadratyPamieciowe", cwiczenie2_Daty, Label19)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_LiczenieWPamieci", cwiczenie3_Daty, Label20)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_UkladanieObrazkow", cwiczenie4_Daty, Label21)
        Wykresy_postepu_Class.polaczenie2("dzialania_matematyczne_cwiczenie8", cwiczenie5_Daty, Label22)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_cwiczenie6", cwiczenie6_Daty, Label23)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_cwiczenie7", cwiczenie7_Daty, Label24)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_cwiczenie8", cwiczenie8_Daty, Label25)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_cwiczenie9", cwiczenie9_Daty, Label26)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_cwiczenie10", cwiczenie10_Daty, Label29)
        Wykresy_postepu_Class.polaczenie2("Techniki_pamieciowe_cwiczenie11", cwiczenie11_Daty, Label33)

        ' These description panels read their charts only when first shown, so new ones take
        ' their place.
        zadanie3_PZT_menu.Dispose()
        ' Dispose also takes a panel out of Panel21 if it was showing there. The fresh instance is
        ' not in Panel21, so the next hover on its row fails the Contains test and goes through
        ' refreshMe before it is added. Only these five panels are recreated, and the others keep
        ' their instances.
        zadanie3_PZT_menu = New zadanie2_TP
        zadanie7_PZT_menu.Dispose()
        zadanie7_PZT_menu = New zadanie6_TP
        zadanie10_PZT_menu.Dispose()
        zadanie10_PZT_menu = New cwiczenie9_pam_memory_menu
        zadanie11_PZT_menu.Dispose()
        zadanie11_PZT_menu = New SzukaniekartOpis
        zadanie12_PZT_menu.Dispose()
        zadanie12_PZT_menu = New neuron_opis

        ' Clearing leaves no description shown after a refresh. It also removes the panels that
        ' were not recreated, so each of them runs refreshMe again on its next hover.
        Panel21.Controls.Clear() 'zeby puste bylo
    End Sub

    ''' <summary>
    ''' Runs when the control loads, so the results labels and date lists are filled before the menu
    ''' is first shown.
    ''' </summary>
    Private Sub PracaZTekstem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Refresh_form()
    End Sub

#End Region

#Region "Kolory tła i przejscie do wybranej podstrony"

    ''' <summary>
    ''' One date list per exercise row, kept as fields and passed to polaczenie2 in Refresh_form.
    ''' List is a reference type, so the same list objects are reused on every refresh.
    ''' </summary>
    Private cwiczenie1_daty As New List(Of Date)
    Private cwiczenie2_Daty As New List(Of Date)
    Private cwiczenie3_Daty As New List(Of Date)
    Private cwiczenie4_Daty As New List(Of Date)
    Private cwiczenie5_Daty As New List(Of Date)
    Private cwiczenie6_Daty As New List(Of Date)
    Private cwiczenie7_Daty As New List(Of Date)
    Private cwiczenie8_Daty As New List(Of Date)
    Private cwiczenie9_Daty As New List(Of Date)
    Private cwiczenie10_Daty As New List(Of Date)
    Private cwiczenie11_Daty As New List(Of Date)
    ''' <summary>
    ''' The instance whose polaczenie2 Refresh_form calls for each row. The field shares its name
    ''' with its type.
    ''' </summary>
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class


    Private poszerzaniePolaWidzenia As Integer

    ''' <summary>
    ''' The three labels of the row highlighted last. They start as new labels that are never placed
    ''' on the form, so the first hover's restore step recolours only those unseen labels.
    ''' </summary>
    Dim wybranyLabel As New System.Windows.Forms.Label
    Dim wybranyLabel1 As New System.Windows.Forms.Label
    Dim wybranyLabel2 As New System.Windows.Forms.Label
    ''' <summary>
    ''' Original image of the highlighted row's picture box, saved before it is swapped for the dark
    ''' button image so it can be put back when another row is hovered. It is Nothing until the
    ''' first hover.
    ''' </summary>
    Dim wybranabitmapa As Bitmap
    ''' <summary>
    ''' Picture box of the highlighted row. Like the labels, it starts as an unattached box, so the
    ''' first restore writes Nothing into a box that is never shown.
    ''' </summary>
    Dim picturebox As New System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Unlike the exercise rows, this uses a different sound and brings Menu_glowne.Panel1 to the
    ''' front instead of opening an exercise.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi" & ".wav")
        Menu_glowne.Panel1.BringToFront()
    End Sub

#Region "Zapamietywanie liczb"
    ''' <summary>
    ''' Opens this row's exercise. The form is made non-top-level, which WinForms requires before a
    ''' Form can be added to another control's Controls. It is then added to Forma_podstawowa and
    ''' shown, followed by a call to Forma_podstawowa.blokada. Every other exercise Click handler
    ''' below repeats these steps for its own form.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        ZapamietywanieLiczb.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(ZapamietywanieLiczb)
        ZapamietywanieLiczb.Show()
        Forma_podstawowa.blokada()
    End Sub
    ''' <summary>
    ''' Highlight step shared, with different controls, by every MouseEnter handler in this file.
    ''' First the previous row's three labels go back to light blue (105, 189, 255). Then the field
    ''' references move to Label1, Label10 and Label11, and those turn dark grey (50, 50, 50).
    ''' Example: hovering row 1 and then row 2 turns Label1, Label10 and Label11 light blue again
    ''' and makes Label2, Label12 and Label19 dark.
    ''' </summary>
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label1.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel = Label1
        wybranyLabel1 = Label10
        wybranyLabel2 = Label11
        Label1.BackColor = Color.FromArgb(50, 50, 50)
        Label10.BackColor = Color.FromArgb(50, 50, 50)
        Label11.BackColor = Color.FromArgb(50, 50, 50)

        ' The previous picture box gets its saved image back before wybranabitmapa is overwritten;
        ' swapping the order of these assignments would lose that image. PictureBox1's own image
        ' is then saved and replaced by the dark button resource.
        picturebox.Image = wybranabitmapa
        PictureBox1.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox1
        wybranabitmapa = PictureBox1.Image
        PictureBox1.Image = My.Resources.button_Pamiec_ciemny
        ' The description panel is added to Panel21 only once, and while it is still a child,
        ' hovering just raises it above the other panels. refreshMe runs only on the add path, so
        ' a panel already shown is not refreshed again until Refresh_form clears Panel21.
        If Panel21.Contains(zadanie1_PZT_menu) Then
            zadanie1_PZT_menu.BringToFront()
        Else
            zadanie1_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie1_PZT_menu)
            zadanie1_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Description panel for row 1. Unlike the panels for rows 2, 6, 9, 10 and 11, Refresh_form
    ''' does not recreate it.
    ''' </summary>
    Private zadanie1_PZT_menu As New zadanie1_TP

#End Region

#Region "Kwadraty pamieciowe"
    ''' <summary>
    ''' Same open sequence as Label1_Click, for the row 2 exercise form.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        techniki_pamieciowe_kwadrat.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(techniki_pamieciowe_kwadrat)
        techniki_pamieciowe_kwadrat.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' Row 2 uses Label2, Label12 and Label19 with PictureBox2. Label19 is the row's results label,
    ''' which Refresh_form fills.
    ''' </summary>
    Private Sub Label2_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label2.MouseEnter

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
        PictureBox2.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox2
        wybranabitmapa = PictureBox2.Image
        PictureBox2.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie3_PZT_menu) Then
            zadanie3_PZT_menu.BringToFront()
        Else
            zadanie3_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie3_PZT_menu)
            zadanie3_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Refresh_form replaces this instance, and the hover handler reads the field each time, so it
    ''' always gets the current panel.
    ''' </summary>
    Private zadanie3_PZT_menu As New zadanie2_TP
#End Region

#Region "Liczenie w pamieci"
    ''' <summary>
    ''' Row 3 uses Label3, Label13 and Label20 with PictureBox3, and shows description panel
    ''' zadanie4_PZT_menu.
    ''' </summary>
    Private Sub Label3_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label3.MouseEnter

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
        PictureBox3.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox3
        wybranabitmapa = PictureBox3.Image
        PictureBox3.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie4_PZT_menu) Then
            zadanie4_PZT_menu.BringToFront()
        Else
            zadanie4_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie4_PZT_menu)
            zadanie4_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Kept for the life of the control. Refresh_form only takes it out of Panel21, so refreshMe
    ''' runs again on the next hover.
    ''' </summary>
    Private zadanie4_PZT_menu As New zadanie3_TP

    ''' <summary>
    ''' Opens Liczenie_w_pamieci with the same steps as Label1_Click.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label3.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        Liczenie_w_pamieci.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(Liczenie_w_pamieci)
        Liczenie_w_pamieci.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

#Region "Uklanianie obrazkow"
    ''' <summary>
    ''' Row 4 uses Label4, Label14 and Label21 with PictureBox4.
    ''' </summary>
    Private Sub Label4_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label4.MouseEnter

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
        PictureBox4.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox4
        wybranabitmapa = PictureBox4.Image
        PictureBox4.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie5_PZT_menu) Then
            zadanie5_PZT_menu.BringToFront()
        Else
            zadanie5_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie5_PZT_menu)
            zadanie5_PZT_menu.BringToFront()
        End If
    End Sub
    Private zadanie5_PZT_menu As New zadanie4_TP
    ''' <summary>
    ''' Opens TechnikiPamieciowe_ukladanieKwadratow with the same steps as Label1_Click.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label4.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        TechnikiPamieciowe_ukladanieKwadratow.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(TechnikiPamieciowe_ukladanieKwadratow)
        TechnikiPamieciowe_ukladanieKwadratow.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

#Region "zapamietywanie liczb"
    ''' <summary>
    ''' Row 5 uses Label22 for results, which Refresh_form fills from the
    ''' dzialania_matematyczne_cwiczenie8 table rather than from a Techniki_pamieciowe table.
    ''' </summary>
    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label5.MouseEnter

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
        PictureBox5.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox5
        wybranabitmapa = PictureBox5.Image
        PictureBox5.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie6_PZT_menu) Then
            zadanie6_PZT_menu.BringToFront()
        Else
            zadanie6_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie6_PZT_menu)
            zadanie6_PZT_menu.BringToFront()
        End If
    End Sub

    Private zadanie6_PZT_menu As New zadanie5_TP
    Private Sub Label5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        Zapamietywanie_liczb.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(Zapamietywanie_liczb)
        Zapamietywanie_liczb.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

#Region "koelnosc zapamietywania"
    ''' <summary>
    ''' Row 6 uses Label6, Label16 and Label23. Its description panel zadanie7_PZT_menu is one of
    ''' those rebuilt in Refresh_form.
    ''' </summary>
    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label6.MouseEnter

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
        PictureBox6.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox6
        wybranabitmapa = PictureBox6.Image
        PictureBox6.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie7_PZT_menu) Then
            zadanie7_PZT_menu.BringToFront()
        Else
            zadanie7_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie7_PZT_menu)
            zadanie7_PZT_menu.BringToFront()
        End If
    End Sub
    Private zadanie7_PZT_menu As New zadanie6_TP
    Private Sub Label6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        kolejnosc_zapamietywanie.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(kolejnosc_zapamietywanie)
        kolejnosc_zapamietywanie.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

#Region "zapaminaiwanie liczb"
    ''' <summary>
    ''' Row 7 uses Label8, Label17 and Label24 with PictureBox7. The panel field's number (zadanie8)
    ''' is one higher than the number in its type (zadanie7_TP).
    ''' </summary>
    Private Sub Label8_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label8.MouseEnter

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
        PictureBox7.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox7
        wybranabitmapa = PictureBox7.Image
        PictureBox7.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie8_PZT_menu) Then
            zadanie8_PZT_menu.BringToFront()
        Else
            zadanie8_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie8_PZT_menu)
            zadanie8_PZT_menu.BringToFront()
        End If
    End Sub
    Private zadanie8_PZT_menu As New zadanie7_TP
    Private Sub Label8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label8.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        zapamietywanie_przedmiotow.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(zapamietywanie_przedmiotow)
        zapamietywanie_przedmiotow.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

#Region "Schemat obrazkowy"

    ''' <summary>
    ''' Row 8 uses Label9, Label18 and Label25 with PictureBox8.
    ''' </summary>
    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal _
     e As System.EventArgs) Handles Label9.MouseEnter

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
        PictureBox8.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox8
        wybranabitmapa = PictureBox8.Image
        PictureBox8.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie9_PZT_menu) Then
            zadanie9_PZT_menu.BringToFront()
        Else
            zadanie9_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie9_PZT_menu)
            zadanie9_PZT_menu.BringToFront()
        End If
    End Sub
    Private zadanie9_PZT_menu As New zadanie8_TP
    Private Sub Label9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        zapamietywanie_kart.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(zapamietywanie_kart)
        zapamietywanie_kart.Show()
        Forma_podstawowa.blokada()
    End Sub
#End Region

    ''' <summary>
    ''' Row 9 lists its results label Label26 last and uses PictureBox10 as its picture box.
    ''' </summary>
    Private Sub Label28_MouseEnter(ByVal sender As Object, ByVal _
      e As System.EventArgs) Handles Label28.MouseEnter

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
        PictureBox10.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox10
        wybranabitmapa = PictureBox10.Image
        PictureBox10.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie10_PZT_menu) Then
            zadanie10_PZT_menu.BringToFront()
        Else
            zadanie10_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie10_PZT_menu)
            zadanie10_PZT_menu.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilt in Refresh_form, so the instance changes on every refresh.
    ''' </summary>
    Private zadanie10_PZT_menu As New cwiczenie9_pam_memory_menu
    Private Sub Label28_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label28.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        cwiczenie9_pam_memory.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(cwiczenie9_pam_memory)
        cwiczenie9_pam_memory.Show()
        Forma_podstawowa.blokada()
    End Sub
    ''' <summary>
    ''' Row 10 uses Label31, Label30 and the results label Label29 with PictureBox11.
    ''' </summary>
    Private Sub Label31_MouseEnter(ByVal sender As Object, ByVal _
      e As System.EventArgs) Handles Label31.MouseEnter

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
        PictureBox11.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox11
        wybranabitmapa = PictureBox11.Image
        PictureBox11.Image = My.Resources.button_Pamiec_ciemny
        If Panel21.Contains(zadanie11_PZT_menu) Then
            zadanie11_PZT_menu.BringToFront()
        Else
            zadanie11_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie11_PZT_menu)
            zadanie11_PZT_menu.BringToFront()
        End If
    End Sub
    Private zadanie11_PZT_menu As New SzukaniekartOpis
    Private Sub Label31_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label31.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        KartyPamieciowaGra_forma.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(KartyPamieciowaGra_forma)
        KartyPamieciowaGra_forma.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' Handles Label35's MouseEnter, but the highlight also covers Label34 and Label33. Label33 is
    ''' the results label filled from Techniki_pamieciowe_cwiczenie11.
    ''' </summary>
    Private Sub Label35_MouseEnter(ByVal sender As Object, ByVal _
      e As System.EventArgs) Handles Label35.MouseEnter

        wybranyLabel.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel1.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel2.BackColor = Color.FromArgb(105, 189, 255)
        wybranyLabel = Label33
        wybranyLabel1 = Label34
        wybranyLabel2 = Label35
        Label33.BackColor = Color.FromArgb(50, 50, 50)
        Label34.BackColor = Color.FromArgb(50, 50, 50)
        Label35.BackColor = Color.FromArgb(50, 50, 50)

        picturebox.Image = wybranabitmapa
        PictureBox12.BackColor = Color.FromArgb(50, 50, 50)
        picturebox.BackColor = Color.FromArgb(105, 189, 255)
        picturebox = PictureBox12
        wybranabitmapa = PictureBox12.Image
        PictureBox12.Image = My.Resources.button_Pamiec_ciemny

        If Panel21.Contains(zadanie12_PZT_menu) Then
            zadanie12_PZT_menu.BringToFront()
        Else
            zadanie12_PZT_menu.refreshMe()
            Panel21.Controls.Add(zadanie12_PZT_menu)
            zadanie12_PZT_menu.BringToFront()
        End If
    End Sub
    Private zadanie12_PZT_menu As New neuron_opis

    ''' <summary>
    ''' Opens neuron; as with every exercise click, the hover highlight is left as it was.
    ''' </summary>
    Private Sub Label35_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label35.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5265_hifi" & ".wav")
        neuron.TopLevel = False 'otwiera zew formę i wyświetla w panel kontener
        Forma_podstawowa.Controls.Add(neuron)
        neuron.Show()
        Forma_podstawowa.blokada()
    End Sub


#End Region

#End Region

End Class
