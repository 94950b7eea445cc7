<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zapamietywanie_liczb
    Inherits TP_cwiczenie_baza

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Zapamietywanie_liczb
        '
        Me.Label1.Text = "Zapamiętywanie liczb"
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Button4.Visible = True
        Me.Name = "Zapamietywanie_liczb"
        Me.Text = "Zapamiętywanie liczb"
        Me.ResumeLayout(False)

    End Sub
End Class
