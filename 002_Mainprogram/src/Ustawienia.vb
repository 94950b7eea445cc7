''' <summary>
''' A settings panel that stretches to fill whichever control hosts it and follows that host's
''' resizes. The numeric box and track bar push their values straight into Forma_podstawowa as they
''' change. The checkbox switches Forma_podstawowa between windowed and full-window mode.
''' tworzNowyPlik saves those three settings to the config file, and it runs on each mode toggle and
''' when Label43 returns to the main menu. The buttons open editor forms and hide the base form.
''' </summary>
Public Class Ustawienia

    ''' <summary>
    ''' The parent whose Resize event is currently hooked, kept so the handler can be detached when
    ''' the panel moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    Private Sub Osiagniecia_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Covers the parent's whole client area; does nothing while the panel has no parent.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' Unhook the old parent first, otherwise its resizes would keep stretching this panel
        ' after it has moved.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent

        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            ' Fit the new parent at once rather than waiting for its first resize.
            resizeToParentWidth()
        End If
    End Sub
    Private Sub Label43_Click(sender As Object, e As EventArgs) Handles Label43.Click
        tworzNowyPlik()
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Menu_glowne.Panel1.BringToFront()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TekstySrednieEdytuj.Show()
        Forma_podstawowa.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Edytuj_slowa.Show()
        Forma_podstawowa.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        male_znaczki.Show()
        Forma_podstawowa.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        znaczkiSrednie.Show()
        Forma_podstawowa.Hide()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        dodajedytujzdania.Show()
        Forma_podstawowa.Hide()

    End Sub

    ''' <summary>
    ''' A Form must have TopLevel set to False before it can be added as a child control; centring
    ''' example: panel width 800 and mail form width 300 give a left edge of 250.
    ''' </summary>
    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click
        Poczt_wyslijmaila.TopLevel = False
        Me.Controls.Add(Poczt_wyslijmaila)
        Poczt_wyslijmaila.Location = New Point(CInt((Me.Width - Poczt_wyslijmaila.Width) / 2), CInt((Me.Height - Poczt_wyslijmaila.Height) / 2))
        Poczt_wyslijmaila.Show()
        Poczt_wyslijmaila.BringToFront()
    End Sub


    ''' <summary>
    ''' Checked means not windowed, so the flag is the inverse of the checkbox.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Forma_podstawowa.formaOkienkowa = False
            Forma_podstawowa.Okno()
            tworzNowyPlik()
        Else
            Forma_podstawowa.formaOkienkowa = True
            Forma_podstawowa.full_window()
            tworzNowyPlik()
        End If
    End Sub

    Private Sub Ustawienia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = New Decimal(Forma_podstawowa.DlugoscSekwencjiRytmu)
        TrackBar1.Value = Forma_podstawowa.MaksymalnyOdstep

        ' Assigning Checked raises CheckedChanged when the value differs, which reapplies the
        ' window mode and rewrites the config file.
        If Forma_podstawowa.formaOkienkowa Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Overwrites only the first three lines and keeps the rest, so the file must already exist
    ''' with at least three lines.
    ''' </summary>
    Public Sub tworzNowyPlik()

        Dim pathToFile As String = My.Application.Info.DirectoryPath & "\data\ustawienia.cfg"
        Dim nazwaPliku As String = "ustawienia.cfg"

        Dim oryginal() As String = System.IO.File.ReadAllLines(pathToFile)
        oryginal(0) = Forma_podstawowa.formaOkienkowa.ToString
        oryginal(1) = NumericUpDown1.Value.ToString
        oryginal(2) = TrackBar1.Value.ToString
        System.IO.File.WriteAllLines(pathToFile, oryginal)
    End Sub

    ''' <summary>
    ''' The value takes effect immediately but is saved only when tworzNowyPlik runs.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Forma_podstawowa.DlugoscSekwencjiRytmu = Convert.ToInt32(NumericUpDown1.Value)
    End Sub

    ''' <summary>
    ''' Scroll fires only for user moves, so setting Value in Load does not trigger this handler.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        Forma_podstawowa.MaksymalnyOdstep = TrackBar1.Value
    End Sub
End Class
