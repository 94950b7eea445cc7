<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CzytelniaForm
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Text = "Czytelnia"
        Me.Label1.Name = "Label1"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(12, 36)
        Me.Panel1.Size = New System.Drawing.Size(780, 560)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 604)
        Me.Button1.Size = New System.Drawing.Size(60, 28)
        Me.Button1.Text = "<"
        Me.Button1.Name = "Button1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(84, 610)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Text = "0 / 0"
        Me.Label2.Name = "Label2"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(180, 604)
        Me.Button2.Size = New System.Drawing.Size(60, 28)
        Me.Button2.Text = ">"
        Me.Button2.Name = "Button2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(810, 36)
        Me.Button3.Size = New System.Drawing.Size(178, 30)
        Me.Button3.Text = "Start prowadzenia wzroku"
        Me.Button3.Name = "Button3"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(810, 76)
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Szybkość (słów/minutę):"
        Me.Label3.Name = "Label3"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(810, 94)
        Me.NumericUpDown1.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(810, 122)
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Fiksacji na wiersz:"
        Me.Label4.Name = "Label4"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(810, 140)
        Me.NumericUpDown7.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown7.Value = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(810, 170)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "Podświetlaj co drugi wiersz"
        Me.CheckBox1.Name = "CheckBox1"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(810, 200)
        Me.Button4.Size = New System.Drawing.Size(178, 28)
        Me.Button4.Text = "Wstaw zakładkę"
        Me.Button4.Name = "Button4"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(810, 234)
        Me.Button5.Size = New System.Drawing.Size(178, 28)
        Me.Button5.Text = "Idź do zakładki"
        Me.Button5.Name = "Button5"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(810, 268)
        Me.Label25.AutoSize = True
        Me.Label25.Text = "Zakładka:"
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(870, 268)
        Me.Label26.AutoSize = True
        Me.Label26.Text = "brak"
        Me.Label26.Name = "Label26"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Location = New System.Drawing.Point(810, 292)
        Me.GroupBox1.Size = New System.Drawing.Size(178, 150)
        Me.GroupBox1.Text = "Kodowanie tego pliku"
        Me.GroupBox1.Name = "GroupBox1"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton1.Text = "Domyślne"
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 35)
        Me.RadioButton2.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton2.Text = "UTF-8"
        Me.RadioButton2.Name = "RadioButton2"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 54)
        Me.RadioButton3.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton3.Text = "UTF-7"
        Me.RadioButton3.Name = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(8, 73)
        Me.RadioButton4.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton4.Text = "UTF-32"
        Me.RadioButton4.Name = "RadioButton4"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 92)
        Me.RadioButton5.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton5.Text = "Unicode"
        Me.RadioButton5.Name = "RadioButton5"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(8, 111)
        Me.RadioButton6.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton6.Text = "BigEndianUnicode"
        Me.RadioButton6.Name = "RadioButton6"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(8, 130)
        Me.RadioButton7.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton7.Text = "ASCII"
        Me.RadioButton7.Name = "RadioButton7"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton14)
        Me.GroupBox2.Controls.Add(Me.RadioButton16)
        Me.GroupBox2.Controls.Add(Me.RadioButton15)
        Me.GroupBox2.Controls.Add(Me.RadioButton13)
        Me.GroupBox2.Controls.Add(Me.RadioButton12)
        Me.GroupBox2.Controls.Add(Me.RadioButton10)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Location = New System.Drawing.Point(810, 448)
        Me.GroupBox2.Size = New System.Drawing.Size(178, 150)
        Me.GroupBox2.Text = "Kodowanie domyślne"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton14.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton14.Text = "Domyślne"
        Me.RadioButton14.Checked = True
        Me.RadioButton14.Name = "RadioButton14"
        '
        'RadioButton16
        '
        Me.RadioButton16.Location = New System.Drawing.Point(8, 35)
        Me.RadioButton16.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton16.Text = "UTF-8"
        Me.RadioButton16.Name = "RadioButton16"
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(8, 54)
        Me.RadioButton15.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton15.Text = "UTF-7"
        Me.RadioButton15.Name = "RadioButton15"
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(8, 73)
        Me.RadioButton13.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton13.Text = "UTF-32"
        Me.RadioButton13.Name = "RadioButton13"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(8, 92)
        Me.RadioButton12.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton12.Text = "Unicode"
        Me.RadioButton12.Name = "RadioButton12"
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(8, 111)
        Me.RadioButton10.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton10.Text = "BigEndianUnicode"
        Me.RadioButton10.Name = "RadioButton10"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(8, 130)
        Me.RadioButton8.Size = New System.Drawing.Size(160, 18)
        Me.RadioButton8.Text = "ASCII"
        Me.RadioButton8.Name = "RadioButton8"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(870, 604)
        Me.Button6.Size = New System.Drawing.Size(118, 28)
        Me.Button6.Text = "Zamknij"
        Me.Button6.Name = "Button6"
        '
        'Timer1
        '
        '
        'CzytelniaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.NumericUpDown7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CzytelniaForm"
        Me.Text = "Czytelnia"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
