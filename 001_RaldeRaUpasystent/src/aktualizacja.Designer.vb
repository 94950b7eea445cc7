<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aktualizacja
    Inherits System.Windows.Forms.Form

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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonWybierz = New System.Windows.Forms.Button()
        Me.ButtonZamknij = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 48)
        Me.Label1.Text = "Wskaż plik RaldeRa up.exe z folderu programu RaldeRa up. Program zostanie dodany do folderu asystenta i uruchomiony."
        '
        'ButtonWybierz
        '
        Me.ButtonWybierz.Location = New System.Drawing.Point(12, 70)
        Me.ButtonWybierz.Name = "ButtonWybierz"
        Me.ButtonWybierz.Size = New System.Drawing.Size(175, 27)
        Me.ButtonWybierz.Text = "Wybierz RaldeRa up.exe..."
        '
        'ButtonZamknij
        '
        Me.ButtonZamknij.Location = New System.Drawing.Point(197, 70)
        Me.ButtonZamknij.Name = "ButtonZamknij"
        Me.ButtonZamknij.Size = New System.Drawing.Size(175, 27)
        Me.ButtonZamknij.Text = "Zamknij"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "RaldeRa up.exe"
        Me.OpenFileDialog1.Filter = "RaldeRa up|RaldeRa up.exe"
        '
        'aktualizacja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 109)
        Me.Controls.Add(Me.ButtonZamknij)
        Me.Controls.Add(Me.ButtonWybierz)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "aktualizacja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dodaj RaldeRa up"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonWybierz As System.Windows.Forms.Button
    Friend WithEvents ButtonZamknij As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
