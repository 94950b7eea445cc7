<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zapamietywanie_Obiektow
    Inherits TM_cwiczenie_baza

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
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown_poziom
        '
        Me.NumericUpDown_poziom.Maximum = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Zapamietywanie_Obiektow
        '
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Name = "Zapamietywanie_Obiektow"
        Me.Text = "Zapamietywanie_Obiektow"
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
