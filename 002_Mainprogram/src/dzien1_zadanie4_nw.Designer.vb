<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dzien1_zadanie4_nw
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel1_nieRes = New System.Windows.Forms.Panel()
        Me.Button5_nieRes = New System.Windows.Forms.Button()
        Me.Button1_nieRes = New System.Windows.Forms.Button()
        Me.Panel2_nieRes = New System.Windows.Forms.Panel()
        Me.Button3_nieRes = New System.Windows.Forms.Button()
        Me.TextBox1_nieRes = New System.Windows.Forms.TextBox()
        Me.Button4_nieRes = New System.Windows.Forms.Button()
        Me.Button2_nieRes = New System.Windows.Forms.Button()
        Me.Panel3_nieRes = New System.Windows.Forms.Panel()
        Me.prawo_nieRes = New System.Windows.Forms.Panel()
        Me.Label8_nieRes = New System.Windows.Forms.Label()
        Me.kropka_nieRes = New System.Windows.Forms.Panel()
        Me.Label5_nieRes = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.Panel1_nieRes.SuspendLayout()
        Me.Panel2_nieRes.SuspendLayout()
        Me.Panel3_nieRes.SuspendLayout()
        Me.prawo_nieRes.SuspendLayout()
        Me.kropka_nieRes.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(163, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 66)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.Image = My.Resources.Resources.button_Postep_jasny1
        Me.PictureBox10.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 32
        Me.PictureBox10.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(71, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 66)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Punkty:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel9.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.PictureBox10)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Location = New System.Drawing.Point(845, 629)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(257, 76)
        Me.Panel9.TabIndex = 67
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(120, 46)
        Me.Panel6.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Location = New System.Drawing.Point(2, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(120, 46)
        Me.Panel7.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(181, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 66)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = My.Resources.Resources.button_zarowka_jasny
        Me.PictureBox9.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 30
        Me.PictureBox9.TabStop = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(71, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(118, 66)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "Poziom:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel14.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel14.Controls.Add(Me.Label3)
        Me.Panel14.Controls.Add(Me.PictureBox9)
        Me.Panel14.Controls.Add(Me.Label31)
        Me.Panel14.Location = New System.Drawing.Point(242, 629)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(257, 76)
        Me.Panel14.TabIndex = 69
        '
        'Panel1_nieRes
        '
        Me.Panel1_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1_nieRes.Controls.Add(Me.Button5_nieRes)
        Me.Panel1_nieRes.Controls.Add(Me.Button1_nieRes)
        Me.Panel1_nieRes.Controls.Add(Me.Panel2_nieRes)
        Me.Panel1_nieRes.Controls.Add(Me.Panel3_nieRes)
        Me.Panel1_nieRes.Location = New System.Drawing.Point(227, 141)
        Me.Panel1_nieRes.Name = "Panel1_nieRes"
        Me.Panel1_nieRes.Size = New System.Drawing.Size(711, 373)
        Me.Panel1_nieRes.TabIndex = 79
        '
        'Button5_nieRes
        '
        Me.Button5_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5_nieRes.Location = New System.Drawing.Point(318, 211)
        Me.Button5_nieRes.Name = "Button5_nieRes"
        Me.Button5_nieRes.Size = New System.Drawing.Size(132, 30)
        Me.Button5_nieRes.TabIndex = 71
        Me.Button5_nieRes.Text = "Start"
        Me.Button5_nieRes.UseVisualStyleBackColor = True
        '
        'Button1_nieRes
        '
        Me.Button1_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1_nieRes.Location = New System.Drawing.Point(24, 211)
        Me.Button1_nieRes.Name = "Button1_nieRes"
        Me.Button1_nieRes.Size = New System.Drawing.Size(132, 30)
        Me.Button1_nieRes.TabIndex = 70
        Me.Button1_nieRes.Text = "Zmień czcionkę"
        Me.Button1_nieRes.UseVisualStyleBackColor = True
        '
        'Panel2_nieRes
        '
        Me.Panel2_nieRes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2_nieRes.Controls.Add(Me.Button3_nieRes)
        Me.Panel2_nieRes.Controls.Add(Me.TextBox1_nieRes)
        Me.Panel2_nieRes.Controls.Add(Me.Button4_nieRes)
        Me.Panel2_nieRes.Controls.Add(Me.Button2_nieRes)
        Me.Panel2_nieRes.Location = New System.Drawing.Point(6, 247)
        Me.Panel2_nieRes.Name = "Panel2_nieRes"
        Me.Panel2_nieRes.Size = New System.Drawing.Size(698, 114)
        Me.Panel2_nieRes.TabIndex = 68
        '
        'Button3_nieRes
        '
        Me.Button3_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3_nieRes.Enabled = False
        Me.Button3_nieRes.Location = New System.Drawing.Point(551, 7)
        Me.Button3_nieRes.Name = "Button3_nieRes"
        Me.Button3_nieRes.Size = New System.Drawing.Size(132, 44)
        Me.Button3_nieRes.TabIndex = 65
        Me.Button3_nieRes.Text = "Sprawdź"
        Me.Button3_nieRes.UseVisualStyleBackColor = True
        '
        'TextBox1_nieRes
        '
        Me.TextBox1_nieRes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1_nieRes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1_nieRes.Enabled = False
        Me.TextBox1_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox1_nieRes.Location = New System.Drawing.Point(18, 12)
        Me.TextBox1_nieRes.Name = "TextBox1_nieRes"
        Me.TextBox1_nieRes.Size = New System.Drawing.Size(527, 29)
        Me.TextBox1_nieRes.TabIndex = 64
        Me.TextBox1_nieRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4_nieRes
        '
        Me.Button4_nieRes.Enabled = False
        Me.Button4_nieRes.Location = New System.Drawing.Point(18, 57)
        Me.Button4_nieRes.Name = "Button4_nieRes"
        Me.Button4_nieRes.Size = New System.Drawing.Size(320, 44)
        Me.Button4_nieRes.TabIndex = 67
        Me.Button4_nieRes.Text = "Potrenuje jeszcze na tym poziomie!"
        Me.Button4_nieRes.UseVisualStyleBackColor = True
        '
        'Button2_nieRes
        '
        Me.Button2_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2_nieRes.Enabled = False
        Me.Button2_nieRes.Location = New System.Drawing.Point(362, 57)
        Me.Button2_nieRes.Name = "Button2_nieRes"
        Me.Button2_nieRes.Size = New System.Drawing.Size(321, 44)
        Me.Button2_nieRes.TabIndex = 66
        Me.Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        Me.Button2_nieRes.UseVisualStyleBackColor = True
        '
        'Panel3_nieRes
        '
        Me.Panel3_nieRes.BackColor = System.Drawing.Color.White
        Me.Panel3_nieRes.Controls.Add(Me.prawo_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.kropka_nieRes)
        Me.Panel3_nieRes.Location = New System.Drawing.Point(186, 22)
        Me.Panel3_nieRes.Name = "Panel3_nieRes"
        Me.Panel3_nieRes.Size = New System.Drawing.Size(400, 183)
        Me.Panel3_nieRes.TabIndex = 63
        '
        'prawo_nieRes
        '
        Me.prawo_nieRes.Controls.Add(Me.Label8_nieRes)
        Me.prawo_nieRes.Dock = System.Windows.Forms.DockStyle.Top
        Me.prawo_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.prawo_nieRes.Margin = New System.Windows.Forms.Padding(3, 3, 100, 3)
        Me.prawo_nieRes.Name = "prawo_nieRes"
        Me.prawo_nieRes.Size = New System.Drawing.Size(400, 92)
        Me.prawo_nieRes.TabIndex = 4
        '
        'Label8_nieRes
        '
        Me.Label8_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.Label8_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Label8_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label8_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8_nieRes.Name = "Label8_nieRes"
        Me.Label8_nieRes.Size = New System.Drawing.Size(400, 92)
        Me.Label8_nieRes.TabIndex = 0
        Me.Label8_nieRes.Text = "AAA"
        Me.Label8_nieRes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'kropka_nieRes
        '
        Me.kropka_nieRes.Controls.Add(Me.Label5_nieRes)
        Me.kropka_nieRes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.kropka_nieRes.Location = New System.Drawing.Point(0, 85)
        Me.kropka_nieRes.Name = "kropka_nieRes"
        Me.kropka_nieRes.Size = New System.Drawing.Size(400, 98)
        Me.kropka_nieRes.TabIndex = 0
        '
        'Label5_nieRes
        '
        Me.Label5_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5_nieRes.ForeColor = System.Drawing.Color.Red
        Me.Label5_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label5_nieRes.Name = "Label5_nieRes"
        Me.Label5_nieRes.Size = New System.Drawing.Size(400, 98)
        Me.Label5_nieRes.TabIndex = 0
        Me.Label5_nieRes.Text = "•"
        Me.Label5_nieRes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer4
        '
        Me.Timer4.Interval = 600
        '
        'Timer3
        '
        Me.Timer3.Interval = 300
        '
        'Timer2
        '
        Me.Timer2.Interval = 800
        '
        'Timer1
        '
        Me.Timer1.Interval = 2500
        '
        'Timer5
        '
        Me.Timer5.Interval = 300
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel4.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Location = New System.Drawing.Point(5, 629)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(226, 76)
        Me.Panel4.TabIndex = 80
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.ramka
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Location = New System.Drawing.Point(83, 12)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(124, 50)
        Me.Panel8.TabIndex = 33
        '
        'PictureBox11
        '
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.Image = My.Resources.Resources.timer_21
        Me.PictureBox11.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 32
        Me.PictureBox11.TabStop = False
        '
        'dzien1_zadanie4_nw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1_nieRes)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel14)
        Me.DoubleBuffered = True
        Me.Name = "dzien1_zadanie4_nw"
        Me.Size = New System.Drawing.Size(1107, 710)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel1_nieRes.ResumeLayout(False)
        Me.Panel2_nieRes.ResumeLayout(False)
        Me.Panel2_nieRes.PerformLayout()
        Me.Panel3_nieRes.ResumeLayout(False)
        Me.prawo_nieRes.ResumeLayout(False)
        Me.kropka_nieRes.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Button1_nieRes As System.Windows.Forms.Button
    Friend WithEvents Panel2_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Button3_nieRes As System.Windows.Forms.Button
    Friend WithEvents TextBox1_nieRes As System.Windows.Forms.TextBox
    Friend WithEvents Button4_nieRes As System.Windows.Forms.Button
    Friend WithEvents Button2_nieRes As System.Windows.Forms.Button
    Friend WithEvents Panel3_nieRes As System.Windows.Forms.Panel
    Friend WithEvents prawo_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label8_nieRes As System.Windows.Forms.Label
    Friend WithEvents kropka_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label5_nieRes As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Button5_nieRes As System.Windows.Forms.Button
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox

End Class
