<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class roszerzone_slowa
    Inherits PzT_cwiczenie_okno

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel3_nieRes = New System.Windows.Forms.Panel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3_nieRes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3_nieRes
        '
        Me.Panel3_nieRes.BackColor = System.Drawing.Color.White
        Me.Panel3_nieRes.Location = New System.Drawing.Point(50, 10)
        Me.Panel3_nieRes.Name = "Panel3_nieRes"
        Me.Panel3_nieRes.Size = New System.Drawing.Size(900, 480)
        Me.Panel3_nieRes.TabIndex = 0
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'roszerzone_slowa
        '
        Me.Panel2.Controls.Add(Me.Panel3_nieRes)
        Me.Name = "roszerzone_slowa"
        Me.Text = "Rozszerzone słowa"
        Me.Panel3_nieRes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
