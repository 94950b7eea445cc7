<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dodajSlowa_okno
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Posiadasz :"
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(150, 12)
        Me.Label2.AutoSize = True
        Me.Label2.Text = "0 słów"
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 36)
        Me.Label3.AutoSize = True
        Me.Label3.Text = "O długości liter :"
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(150, 36)
        Me.Label4.AutoSize = True
        Me.Label4.Text = "0 liter"
        Me.Label4.Name = "Label4"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 70)
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.Text = "Otwórz plik tekstowy"
        Me.Button1.Name = "Button1"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 104)
        Me.Label7.AutoSize = True
        Me.Label7.Text = "nazwa pliku"
        Me.Label7.Name = "Label7"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 130)
        Me.Label10.AutoSize = True
        Me.Label10.Text = "Pobrano"
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(80, 130)
        Me.Label9.AutoSize = True
        Me.Label9.Text = "0"
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(120, 130)
        Me.Label8.AutoSize = True
        Me.Label8.Text = "nowych słów"
        Me.Label8.Name = "Label8"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 160)
        Me.Button4.Size = New System.Drawing.Size(180, 28)
        Me.Button4.Text = "Wyświetl słowa"
        Me.Button4.Name = "Button4"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(150, 230)
        Me.Button2.Size = New System.Drawing.Size(85, 30)
        Me.Button2.Text = "Dodaj"
        Me.Button2.Name = "Button2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(245, 230)
        Me.Button3.Size = New System.Drawing.Size(85, 30)
        Me.Button3.Text = "Anuluj"
        Me.Button3.Name = "Button3"
        '
        'OpenFileDialog1
        '
        '
        'dodajSlowa_okno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 274)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "dodajSlowa_okno"
        Me.Text = "Dodaj słowa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
