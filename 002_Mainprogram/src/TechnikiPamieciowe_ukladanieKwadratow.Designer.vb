<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechnikiPamieciowe_ukladanieKwadratow
    Inherits TP_cwiczenie_baza

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'TechnikiPamieciowe_ukladanieKwadratow
        '
        Me.Label1.Text = "Układanie kwadratów"
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Name = "TechnikiPamieciowe_ukladanieKwadratow"
        Me.Text = "Układanie kwadratów"
        Me.ResumeLayout(False)

    End Sub
End Class
