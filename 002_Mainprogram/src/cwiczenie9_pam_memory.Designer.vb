<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cwiczenie9_pam_memory
    Inherits TP_cwiczenie_baza

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'cwiczenie9_pam_memory
        '
        Me.Label1.Text = "Memory"
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.Button4.Visible = True
        Me.Name = "cwiczenie9_pam_memory"
        Me.Text = "Memory"
        Me.ResumeLayout(False)

    End Sub
End Class
