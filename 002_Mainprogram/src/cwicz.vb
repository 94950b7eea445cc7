' A screen that stretches itself to fill its container and moves its Resize subscription each time
' it is re-parented, so it keeps fitting whichever container hosts it. On load it fixes Panel2's
' scroll extent, makes hovering over a tile focus Panel2, fills six triples of labels through one
' Szybkosc_czytania_class instance, and opens a help page when Forma_podstawowa.NowyUzytkownik is
' set. Each picture-box click plays a sound, embeds one exercise form (a dzien form or a
' Szybkosc_czytania_tydzien form) as a child of Forma_podstawowa, shows it and calls
' Forma_podstawowa.blokada. Refresh_form ends with Forma_podstawowa.odblokuj. Label43 and Label44
' switch between panels of Menu_glowne.
Partial Public Class cwicz
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' The container whose Resize event is currently hooked to this control, kept so the handler
    ''' can be detached from it when the control moves; without it, an old parent would go on
    ''' resizing this control after it had left.
    ''' </summary>
    Private _lastParent As Control
    ''' <summary>
    ''' One instance serves every Refresh_form call, and on it the six polaczenie calls always run
    ''' before checker and checker2.
    ''' </summary>
    Dim Szybkosc_czytania_class As New Szybkosc_czytania_class

    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label

    ''' <summary>
    ''' Handles this control's own Resize and, through the AddHandler in ParentChanged, the parent's
    ''' Resize too. Setting Width and Height raises Me.Resize once more, but the second pass writes
    ''' the same values, so no further Resize follows: a parent with an 800x600 client area sets
    ''' this control to 800x600, then the repeat call changes nothing.
    ''' </summary>
    Private Sub Osiagniecia_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub
    ''' <summary>
    ''' Copies both the width and the height of the parent's client area and pins Left to 0, but
    ''' leaves Top where it is. With no parent, before the control is added or after it is removed,
    ''' nothing changes.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Not Me.Parent Is Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    ''' <summary>
    ''' The order matters: first detach from the previous parent, then record the new one, then
    ''' attach. When the control is removed, Parent is Nothing, so _lastParent becomes Nothing and
    ''' nothing new is hooked.
    ''' </summary>
    Private Sub Osiagniecia_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        If Not _lastParent Is Nothing Then
            ' RemoveHandler with the same AddressOf target removes the delegate that was added
            ' earlier; skipping it would leave the old parent driving this control's size.
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent

        If Not Me.Parent Is Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fits the control at once, because the new parent may not raise Resize when the
            ' control is attached.
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Every tile handler in this class follows the same pattern: sound, TopLevel = False, add to
    ''' Forma_podstawowa, Show, then blokada. Picture-box numbers don't follow exercise numbers, so
    ''' check the Handles clause before editing: PictureBox24 opens week 1.
    ''' </summary>
    Private Sub PictureBox24_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox24.Click
        ' The sound path is built from the application's directory, and Audio.Play in its default
        ' background mode returns at once, so the form opens without waiting for the sound to
        ' finish.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")

        ' A Form must have TopLevel set to False before Windows Forms will accept it into another
        ' control's Controls collection; adding a top-level form raises an exception.
        Szybkosc_czytania_tydzien1.TopLevel = False
        Forma_podstawowa.Controls.Add(Szybkosc_czytania_tydzien1)
        Szybkosc_czytania_tydzien1.Show()
        ' blokada is called only after the form is shown, and these handlers never call
        ' BringToFront on the form.
        Forma_podstawowa.blokada()
    End Sub


    ''' <summary>
    ''' Each polaczenie call passes a key string and three labels, and the label triples are not in
    ''' numeric order: week 2 maps to Label17, Label1 and Label227, and week 6 to Label85, Label83
    ''' and Label235. Swapping a label here moves that week's figures to another place on screen.
    ''' </summary>
    Public Sub Refresh_form()
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien1", Label3, Label5, Label20)
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien2", Label17, Label1, Label227)
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien3", Label37, Label35, Label229)
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien4", Label41, Label39, Label231)
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien5", Label33, Label31, Label233)
        Szybkosc_czytania_class.polaczenie("SzybkoscCzytania_tydzien6", Label85, Label83, Label235)

        ' checker and checker2 run only after all six polaczenie calls, on the same instance that
        ' received them.
        Szybkosc_czytania_class.checker()
        Szybkosc_czytania_class.checker2()

        ' odblokuj runs on every refresh, including the one made during Load.
        Forma_podstawowa.odblokuj()
    End Sub

    Private Sub cwicz_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Mono leaves the tiles below Panel2's bottom out of its scroll extent, so it is given here;
        ' it sends the wheel to the focused control, so a tile under the mouse focuses Panel2.
        Panel2.AutoScrollMinSize = New Size(0, TableLayoutPanel3.Bottom)
        ' Only the direct children of TableLayoutPanel2 get the handler; controls nested inside
        ' them do not. The lambdas are never removed, so the hookup relies on Load running once
        ' for this control.
        For Each kafelek As Control In TableLayoutPanel2.Controls
            ' The parameterless Sub() is accepted through relaxed delegate conversion; it ignores
            ' sender and event data and only moves focus to Panel2.
            AddHandler kafelek.MouseEnter, Sub() Panel2.Focus()
        Next
        ' Refresh_form runs before the help page opens, so the labels are filled and odblokuj has
        ' already been called by then.
        Refresh_form()
        If Forma_podstawowa.NowyUzytkownik Then
            ' The URI is built from an absolute local path, which gives a file URI that points to
            ' the help page in the application's data folder.
            Pomoc_strona.WebKitBrowser1.Url = New Uri(My.Application.Info.DirectoryPath + "/data/pomoc/kurs-szybkiego-czytania.html")
            ' The help form is embedded the same way as the exercise forms, but it also gets
            ' BringToFront so it sits above Forma_podstawowa's other children, and blokada is not
            ' called for it.
            Pomoc_strona.TopLevel = False
            Forma_podstawowa.Controls.Add(Pomoc_strona)
            Pomoc_strona.Show()
            Pomoc_strona.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' PictureBox11 opens dzien3, while PictureBox8 (next handler) opens dzien1 and PictureBox1
    ''' opens dzien2.
    ''' </summary>
    Private Sub PictureBox11_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox11.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien3.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien3)
        dzien3.Show()
        Forma_podstawowa.blokada()
    End Sub


    Private Sub PictureBox8_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox8.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien1.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien1)
        dzien1.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien2.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien2)
        dzien2.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox13_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox13.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien4.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien4)
        dzien4.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox15_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox15.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien5.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien5)
        dzien5.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' PictureBox2 opens week 2, whereas week 1 is opened by PictureBox24 near the top of the
    ''' class.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Szybkosc_czytania_tydzien2.TopLevel = False
        Forma_podstawowa.Controls.Add(Szybkosc_czytania_tydzien2)
        Szybkosc_czytania_tydzien2.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien6.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien6)
        dzien6.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox16_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox16.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien7.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien7)
        dzien7.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox18_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox18.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien8.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien8)
        dzien8.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox20_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox20.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien9.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien9)
        dzien9.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox22_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox22.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien10.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien10)
        dzien10.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' Plays a different sound file from the other handlers, then only raises Menu_glowne.Panel1;
    ''' this control is neither hidden nor removed.
    ''' </summary>
    Private Sub Label43_Click(sender As System.Object, e As System.EventArgs) Handles Label43.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Panel1.BringToFront()
    End Sub


    ''' <summary>
    ''' Panel2.Contains also finds the control when it sits deeper than a direct child. If
    ''' Trening_Losowy_dzienneCwiczenia is already there, it is shown again, since it may have been
    ''' hidden; otherwise it is added. Either way it is brought to the front.
    ''' </summary>
    Private Sub Label44_Click(sender As System.Object, e As System.EventArgs) Handles Label44.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        If Menu_glowne.Panel2.Contains(Trening_Losowy_dzienneCwiczenia) Then
            Trening_Losowy_dzienneCwiczenia.Show()
            Trening_Losowy_dzienneCwiczenia.BringToFront()
        Else
            ' Add does not call Show, so on this path the control keeps whatever Visible state it
            ' already had.
            Menu_glowne.Panel2.Controls.Add(Trening_Losowy_dzienneCwiczenia)
            Trening_Losowy_dzienneCwiczenia.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Weeks 3 and 4 are opened by PictureBox23 and PictureBox25, which sit among the dzien
    ''' handlers.
    ''' </summary>
    Private Sub PictureBox23_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox23.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Szybkosc_czytania_tydzien3.TopLevel = False
        Forma_podstawowa.Controls.Add(Szybkosc_czytania_tydzien3)
        Szybkosc_czytania_tydzien3.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox25_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox25.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Szybkosc_czytania_tydzien4.TopLevel = False
        Forma_podstawowa.Controls.Add(Szybkosc_czytania_tydzien4)
        Szybkosc_czytania_tydzien4.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox38_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox38.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien11.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien11)
        dzien11.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox40_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox40.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien12.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien12)
        dzien12.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox42_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox42.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien13.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien13)
        dzien13.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox44_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox44.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien14.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien14)
        dzien14.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox46_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox46.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien15.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien15)
        dzien15.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' PictureBox6 opens week 5 and PictureBox36 opens week 6; both use the same embed-and-blokada
    ''' steps as the dzien forms.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox6.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Szybkosc_czytania_tydzien5.TopLevel = False
        Forma_podstawowa.Controls.Add(Szybkosc_czytania_tydzien5)
        Szybkosc_czytania_tydzien5.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox36_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox36.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        Szybkosc_czytania_tydzien6.TopLevel = False
        Forma_podstawowa.Controls.Add(Szybkosc_czytania_tydzien6)
        Szybkosc_czytania_tydzien6.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox48_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox48.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien16.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien16)
        dzien16.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox54_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox54.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien17.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien17)
        dzien17.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox56_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox56.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien18.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien18)
        dzien18.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox58_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox58.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien19.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien19)
        dzien19.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox60_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox60.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien20.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien20)
        dzien20.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' PictureBox50 opens dzien21 and PictureBox52 opens dzien26, out of step with the
    ''' even-numbered boxes around them.
    ''' </summary>
    Private Sub PictureBox50_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox50.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien21.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien21)
        dzien21.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox62_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox62.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien22.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien22)
        dzien22.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox64_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox64.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien23.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien23)
        dzien23.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox66_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox66.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien24.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien24)
        dzien24.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox68_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox68.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien25.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien25)
        dzien25.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox52_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox52.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien26.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien26)
        dzien26.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox70_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox70.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien27.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien27)
        dzien27.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox72_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox72.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien28.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien28)
        dzien28.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub PictureBox74_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox74.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien29.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien29)
        dzien29.Show()
        Forma_podstawowa.blokada()
    End Sub

    ''' <summary>
    ''' dzien30 is the highest-numbered day form opened from here; a new tile needs its own handler
    ''' with the same four steps after the sound.
    ''' </summary>
    Private Sub PictureBox76_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox76.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        dzien30.TopLevel = False
        Forma_podstawowa.Controls.Add(dzien30)
        dzien30.Show()
        Forma_podstawowa.blokada()
    End Sub


End Class
