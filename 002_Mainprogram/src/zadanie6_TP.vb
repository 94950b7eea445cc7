''' <summary>
''' Description panel of the "Kolejność zapamiętywania" row of Techniki_pamieciowe2. It is the exercise's own info window
''' (Info_kolejnosczapamietywanie: text, help link and progress charts) shown borderless inside the menu's description area;
''' its "understood" button belongs to the exercise, so it is hidden here.
''' </summary>
Public Class zadanie6_TP
    Inherits Info_kolejnosczapamietywanie

    Public Sub New()
        MyBase.New()
        Me.TopLevel = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Button1.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the panel; its Load reads the saved results and draws the charts the first time.
    ''' </summary>
    Public Sub refreshMe()
        If Not Me.Visible Then Me.Show()
    End Sub
End Class
