''' <summary>
''' The random training page of the course menu. cwicz adds it to Menu_glowne.Panel2 as a child
''' control, so it is made non-top-level here. Start opens losowe_treningi over the main window the
''' way the course opens a day.
''' </summary>
Public Class Trening_Losowy_dzienneCwiczenia

    Public Sub New()
        InitializeComponent()
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
    End Sub

    Private Sub Trening_Losowy_dzienneCwiczenia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        ' A form added with Controls.Add stays hidden until shown.
        If Me.Parent IsNot Nothing Then Me.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\data\sounds\Switch19-intermed-5265_hifi.wav")
        losowe_treningi.TopLevel = False
        Forma_podstawowa.Controls.Add(losowe_treningi)
        losowe_treningi.Show()
        Forma_podstawowa.blokada()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
