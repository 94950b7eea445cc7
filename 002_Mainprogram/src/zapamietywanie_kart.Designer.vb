<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class zapamietywanie_kart
    Inherits TP_cwiczenie_baza

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'zapamietywanie_kart
        '
        Me.Label1.Text = "Zapamiętywanie kart"
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {52, 0, 0, 0})
        Me.Name = "zapamietywanie_kart"
        Me.Text = "Zapamiętywanie kart"
        Me.ResumeLayout(False)

    End Sub
End Class
