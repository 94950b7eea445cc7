<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class cwiczenie_literyNaOkregu
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel7_nieRes = New System.Windows.Forms.Panel()
        Me.Button5_nieRes = New System.Windows.Forms.Button()
        Me.Panel9_nieRes = New System.Windows.Forms.Panel()
        Me.TextBox1_nieRes = New System.Windows.Forms.TextBox()
        Me.Button3_nieRes = New System.Windows.Forms.Button()
        Me.Button2_nieRes = New System.Windows.Forms.Button()
        Me.Button4_nieRes = New System.Windows.Forms.Button()
        Me.Panel3_nieRes = New System.Windows.Forms.Panel()
        Me.dol_nieRes = New System.Windows.Forms.Panel()
        Me.Label13_nieRes = New System.Windows.Forms.Label()
        Me.gora_nieRes = New System.Windows.Forms.Panel()
        Me.Label6_nieRes = New System.Windows.Forms.Label()
        Me.kropka_nieRes = New System.Windows.Forms.Panel()
        Me.Label5_nieRes = New System.Windows.Forms.Label()
        Me.prawo_nieRes = New System.Windows.Forms.Panel()
        Me.Label8_nieRes = New System.Windows.Forms.Label()
        Me.lewo_nieRes = New System.Windows.Forms.Panel()
        Me.Label7_nieRes = New System.Windows.Forms.Label()
        Me.Button1_nieRes = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Panel7_nieRes.SuspendLayout()
        Me.Panel9_nieRes.SuspendLayout()
        Me.Panel3_nieRes.SuspendLayout()
        Me.dol_nieRes.SuspendLayout()
        Me.gora_nieRes.SuspendLayout()
        Me.kropka_nieRes.SuspendLayout()
        Me.prawo_nieRes.SuspendLayout()
        Me.lewo_nieRes.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel7_nieRes
        '
        Me.Panel7_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7_nieRes.Controls.Add(Me.Button5_nieRes)
        Me.Panel7_nieRes.Controls.Add(Me.Panel9_nieRes)
        Me.Panel7_nieRes.Controls.Add(Me.Panel3_nieRes)
        Me.Panel7_nieRes.Controls.Add(Me.Button1_nieRes)
        Me.Panel7_nieRes.Location = New System.Drawing.Point(206, 31)
        Me.Panel7_nieRes.Name = "Panel7_nieRes"
        Me.Panel7_nieRes.Size = New System.Drawing.Size(711, 381)
        Me.Panel7_nieRes.TabIndex = 76
        '
        'Button5_nieRes
        '
        Me.Button5_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5_nieRes.Location = New System.Drawing.Point(294, 219)
        Me.Button5_nieRes.Name = "Button5_nieRes"
        Me.Button5_nieRes.Size = New System.Drawing.Size(132, 30)
        Me.Button5_nieRes.TabIndex = 71
        Me.Button5_nieRes.Text = "Start"
        Me.Button5_nieRes.UseVisualStyleBackColor = True
        '
        'Panel9_nieRes
        '
        Me.Panel9_nieRes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel9_nieRes.Controls.Add(Me.TextBox1_nieRes)
        Me.Panel9_nieRes.Controls.Add(Me.Button3_nieRes)
        Me.Panel9_nieRes.Controls.Add(Me.Button2_nieRes)
        Me.Panel9_nieRes.Controls.Add(Me.Button4_nieRes)
        Me.Panel9_nieRes.Location = New System.Drawing.Point(6, 255)
        Me.Panel9_nieRes.Name = "Panel9_nieRes"
        Me.Panel9_nieRes.Size = New System.Drawing.Size(698, 114)
        Me.Panel9_nieRes.TabIndex = 68
        '
        'TextBox1_nieRes
        '
        Me.TextBox1_nieRes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1_nieRes.Enabled = False
        Me.TextBox1_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox1_nieRes.Location = New System.Drawing.Point(11, 9)
        Me.TextBox1_nieRes.Name = "TextBox1_nieRes"
        Me.TextBox1_nieRes.Size = New System.Drawing.Size(541, 44)
        Me.TextBox1_nieRes.TabIndex = 59
        Me.TextBox1_nieRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3_nieRes
        '
        Me.Button3_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3_nieRes.Enabled = False
        Me.Button3_nieRes.Location = New System.Drawing.Point(558, 8)
        Me.Button3_nieRes.Name = "Button3_nieRes"
        Me.Button3_nieRes.Size = New System.Drawing.Size(132, 44)
        Me.Button3_nieRes.TabIndex = 60
        Me.Button3_nieRes.Text = "Sprawdź"
        Me.Button3_nieRes.UseVisualStyleBackColor = True
        '
        'Button2_nieRes
        '
        Me.Button2_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2_nieRes.Enabled = False
        Me.Button2_nieRes.Location = New System.Drawing.Point(362, 58)
        Me.Button2_nieRes.Name = "Button2_nieRes"
        Me.Button2_nieRes.Size = New System.Drawing.Size(328, 44)
        Me.Button2_nieRes.TabIndex = 61
        Me.Button2_nieRes.Text = "Zwiększ poziom trudności >>"
        Me.Button2_nieRes.UseVisualStyleBackColor = True
        '
        'Button4_nieRes
        '
        Me.Button4_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4_nieRes.Enabled = False
        Me.Button4_nieRes.Location = New System.Drawing.Point(9, 59)
        Me.Button4_nieRes.Name = "Button4_nieRes"
        Me.Button4_nieRes.Size = New System.Drawing.Size(347, 44)
        Me.Button4_nieRes.TabIndex = 62
        Me.Button4_nieRes.Text = "Potrenuje jeszcze na tym poziomie!"
        Me.Button4_nieRes.UseVisualStyleBackColor = True
        '
        'Panel3_nieRes
        '
        Me.Panel3_nieRes.BackColor = System.Drawing.Color.White
        Me.Panel3_nieRes.Controls.Add(Me.dol_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.gora_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.kropka_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.prawo_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.lewo_nieRes)
        Me.Panel3_nieRes.Location = New System.Drawing.Point(97, 23)
        Me.Panel3_nieRes.Name = "Panel3_nieRes"
        Me.Panel3_nieRes.Size = New System.Drawing.Size(524, 179)
        Me.Panel3_nieRes.TabIndex = 55
        '
        'dol_nieRes
        '
        Me.dol_nieRes.Controls.Add(Me.Label13_nieRes)
        Me.dol_nieRes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dol_nieRes.Location = New System.Drawing.Point(162, 127)
        Me.dol_nieRes.Name = "dol_nieRes"
        Me.dol_nieRes.Size = New System.Drawing.Size(200, 52)
        Me.dol_nieRes.TabIndex = 2
        '
        'Label13_nieRes
        '
        Me.Label13_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label13_nieRes.Name = "Label13_nieRes"
        Me.Label13_nieRes.Size = New System.Drawing.Size(200, 52)
        Me.Label13_nieRes.TabIndex = 0
        Me.Label13_nieRes.Text = "D"
        Me.Label13_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gora_nieRes
        '
        Me.gora_nieRes.Controls.Add(Me.Label6_nieRes)
        Me.gora_nieRes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gora_nieRes.Location = New System.Drawing.Point(162, 0)
        Me.gora_nieRes.Name = "gora_nieRes"
        Me.gora_nieRes.Size = New System.Drawing.Size(200, 58)
        Me.gora_nieRes.TabIndex = 1
        '
        'Label6_nieRes
        '
        Me.Label6_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label6_nieRes.Name = "Label6_nieRes"
        Me.Label6_nieRes.Size = New System.Drawing.Size(200, 58)
        Me.Label6_nieRes.TabIndex = 0
        Me.Label6_nieRes.Text = "B"
        Me.Label6_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kropka_nieRes
        '
        Me.kropka_nieRes.Controls.Add(Me.Label5_nieRes)
        Me.kropka_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kropka_nieRes.Location = New System.Drawing.Point(162, 0)
        Me.kropka_nieRes.Name = "kropka_nieRes"
        Me.kropka_nieRes.Size = New System.Drawing.Size(200, 179)
        Me.kropka_nieRes.TabIndex = 0
        '
        'Label5_nieRes
        '
        Me.Label5_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5_nieRes.ForeColor = System.Drawing.Color.Red
        Me.Label5_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label5_nieRes.Name = "Label5_nieRes"
        Me.Label5_nieRes.Size = New System.Drawing.Size(200, 179)
        Me.Label5_nieRes.TabIndex = 0
        Me.Label5_nieRes.Text = "•"
        Me.Label5_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prawo_nieRes
        '
        Me.prawo_nieRes.Controls.Add(Me.Label8_nieRes)
        Me.prawo_nieRes.Dock = System.Windows.Forms.DockStyle.Right
        Me.prawo_nieRes.Location = New System.Drawing.Point(362, 0)
        Me.prawo_nieRes.Margin = New System.Windows.Forms.Padding(3, 3, 100, 3)
        Me.prawo_nieRes.Name = "prawo_nieRes"
        Me.prawo_nieRes.Size = New System.Drawing.Size(162, 179)
        Me.prawo_nieRes.TabIndex = 4
        '
        'Label8_nieRes
        '
        Me.Label8_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label8_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8_nieRes.Name = "Label8_nieRes"
        Me.Label8_nieRes.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.Label8_nieRes.Size = New System.Drawing.Size(162, 179)
        Me.Label8_nieRes.TabIndex = 0
        Me.Label8_nieRes.Text = "C"
        Me.Label8_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lewo_nieRes
        '
        Me.lewo_nieRes.Controls.Add(Me.Label7_nieRes)
        Me.lewo_nieRes.Dock = System.Windows.Forms.DockStyle.Left
        Me.lewo_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.lewo_nieRes.Name = "lewo_nieRes"
        Me.lewo_nieRes.Size = New System.Drawing.Size(162, 179)
        Me.lewo_nieRes.TabIndex = 3
        '
        'Label7_nieRes
        '
        Me.Label7_nieRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7_nieRes.Location = New System.Drawing.Point(0, 0)
        Me.Label7_nieRes.Name = "Label7_nieRes"
        Me.Label7_nieRes.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Label7_nieRes.Size = New System.Drawing.Size(162, 179)
        Me.Label7_nieRes.TabIndex = 0
        Me.Label7_nieRes.Text = "A"
        Me.Label7_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1_nieRes
        '
        Me.Button1_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1_nieRes.Location = New System.Drawing.Point(17, 219)
        Me.Button1_nieRes.Name = "Button1_nieRes"
        Me.Button1_nieRes.Size = New System.Drawing.Size(132, 30)
        Me.Button1_nieRes.TabIndex = 57
        Me.Button1_nieRes.Text = "Zmień czcionkę"
        Me.Button1_nieRes.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel4.BackgroundImage = Global.Main_program.My.Resources.Resources.nWygl_257x76
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.PictureBox7)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Location = New System.Drawing.Point(244, 629)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(257, 76)
        Me.Panel4.TabIndex = 79
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(181, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 66)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = Global.Main_program.My.Resources.Resources.button_zarowka_jasny
        Me.PictureBox7.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 30
        Me.PictureBox7.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(71, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 66)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Poziom:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel1.BackgroundImage = Global.Main_program.My.Resources.Resources.nWygl_257x76
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Location = New System.Drawing.Point(842, 624)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(257, 76)
        Me.Panel1.TabIndex = 78
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.Image = Global.Main_program.My.Resources.Resources.button_Postep_jasny1
        Me.PictureBox10.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 32
        Me.PictureBox10.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(71, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 66)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Punkty:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(163, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 66)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Location = New System.Drawing.Point(2, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(120, 46)
        Me.Panel5.TabIndex = 32
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(120, 46)
        Me.Panel8.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 2500
        '
        'Timer2
        '
        Me.Timer2.Interval = 800
        '
        'Timer3
        '
        Me.Timer3.Interval = 300
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 300
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel2.BackgroundImage = Global.Main_program.My.Resources.Resources.nWygl_257x76
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.PictureBox11)
        Me.Panel2.Location = New System.Drawing.Point(5, 629)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(226, 76)
        Me.Panel2.TabIndex = 80
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = Global.Main_program.My.Resources.Resources.ramka
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Location = New System.Drawing.Point(83, 12)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(124, 50)
        Me.Panel6.TabIndex = 33
        '
        'PictureBox11
        '
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.Image = Global.Main_program.My.Resources.Resources.timer_21
        Me.PictureBox11.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 32
        Me.PictureBox11.TabStop = False
        '
        'cwiczenie_literyNaOkregu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel7_nieRes)
        Me.DoubleBuffered = True
        Me.Name = "cwiczenie_literyNaOkregu"
        Me.Size = New System.Drawing.Size(1107, 710)
        Me.Panel7_nieRes.ResumeLayout(False)
        Me.Panel9_nieRes.ResumeLayout(False)
        Me.Panel9_nieRes.PerformLayout()
        Me.Panel3_nieRes.ResumeLayout(False)
        Me.dol_nieRes.ResumeLayout(False)
        Me.gora_nieRes.ResumeLayout(False)
        Me.kropka_nieRes.ResumeLayout(False)
        Me.prawo_nieRes.ResumeLayout(False)
        Me.lewo_nieRes.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7_nieRes As Panel
    Friend WithEvents Panel9_nieRes As Panel
    Friend WithEvents TextBox1_nieRes As TextBox
    Friend WithEvents Button3_nieRes As Button
    Friend WithEvents Button2_nieRes As Button
    Friend WithEvents Button4_nieRes As Button
    Friend WithEvents Panel3_nieRes As Panel
    Friend WithEvents dol_nieRes As Panel
    Friend WithEvents Label13_nieRes As Label
    Friend WithEvents gora_nieRes As Panel
    Friend WithEvents Label6_nieRes As Label
    Friend WithEvents kropka_nieRes As Panel
    Friend WithEvents Label5_nieRes As Label
    Friend WithEvents prawo_nieRes As Panel
    Friend WithEvents Label8_nieRes As Label
    Friend WithEvents lewo_nieRes As Panel
    Friend WithEvents Label7_nieRes As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Button1_nieRes As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Button5_nieRes As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Timer3 As Timer
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents Timer4 As Timer
    Friend WithEvents Timer5 As Timer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents PictureBox11 As PictureBox
End Class
