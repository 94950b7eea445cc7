<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Liczenie_w_pamieci
    Inherits TP_cwiczenie_baza

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Liczenie_w_pamieci
        '
        Me.Label1.Text = "Liczenie w pamięci"
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.Name = "Liczenie_w_pamieci"
        Me.Text = "Liczenie w pamięci"
        Me.ResumeLayout(False)

    End Sub
End Class
