<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cwiczenie3_tekstNaOkregu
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
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1_nieRes = New System.Windows.Forms.TextBox()
        Me.Button3_nieRes = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2_nieRes = New System.Windows.Forms.Button()
        Me.Button4_nieRes = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel7_nieRes = New System.Windows.Forms.Panel()
        Me.Panel9_nieRes = New System.Windows.Forms.Panel()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Panel3_nieRes.SuspendLayout()
        Me.dol_nieRes.SuspendLayout()
        Me.gora_nieRes.SuspendLayout()
        Me.kropka_nieRes.SuspendLayout()
        Me.prawo_nieRes.SuspendLayout()
        Me.lewo_nieRes.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7_nieRes.SuspendLayout()
        Me.Panel9_nieRes.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3_nieRes
        '
        Me.Panel3_nieRes.BackColor = System.Drawing.Color.White
        Me.Panel3_nieRes.Controls.Add(Me.dol_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.gora_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.kropka_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.prawo_nieRes)
        Me.Panel3_nieRes.Controls.Add(Me.lewo_nieRes)
        Me.Panel3_nieRes.Location = New System.Drawing.Point(97, 42)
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
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = My.Resources.Resources.powrot_nw
        Me.PictureBox5.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 51
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.info_nw
        Me.PictureBox1.Location = New System.Drawing.Point(475, 14)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 52
        Me.PictureBox1.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.start_nw
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Location = New System.Drawing.Point(75, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(142, 51)
        Me.PictureBox6.TabIndex = 9
        Me.PictureBox6.TabStop = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(406, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 41)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.groszki_nw
        Me.PictureBox3.Location = New System.Drawing.Point(406, 49)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(69, 18)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.minus_nw
        Me.PictureBox2.Location = New System.Drawing.Point(353, 9)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.plus_nw
        Me.PictureBox4.Location = New System.Drawing.Point(478, 9)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(223, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 48)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Poziom:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(64, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(302, 48)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Najlepszy wynik dzisiaj:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel12.BackgroundImage = My.Resources.Resources.nWyg1
        Me.Panel12.Controls.Add(Me.PictureBox6)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Controls.Add(Me.PictureBox3)
        Me.Panel12.Controls.Add(Me.PictureBox2)
        Me.Panel12.Controls.Add(Me.PictureBox4)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.PictureBox5)
        Me.Panel12.Location = New System.Drawing.Point(10, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(538, 76)
        Me.Panel12.TabIndex = 53
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(372, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 48)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.nWyg1
        Me.Panel2.Controls.Add(Me.PictureBox8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(568, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(538, 76)
        Me.Panel2.TabIndex = 54
        '
        'PictureBox8
        '
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = My.Resources.Resources.button_Postep_jasny1
        Me.PictureBox8.Location = New System.Drawing.Point(14, 14)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(49, 49)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 53
        Me.PictureBox8.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2500
        '
        'Timer2
        '
        Me.Timer2.Interval = 800
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(79, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 23)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "Zmień czcionkę"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1_nieRes
        '
        Me.TextBox1_nieRes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1_nieRes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1_nieRes.Enabled = False
        Me.TextBox1_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox1_nieRes.Location = New System.Drawing.Point(9, 9)
        Me.TextBox1_nieRes.Name = "TextBox1_nieRes"
        Me.TextBox1_nieRes.Size = New System.Drawing.Size(543, 44)
        Me.TextBox1_nieRes.TabIndex = 59
        Me.TextBox1_nieRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3_nieRes
        '
        Me.Button3_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3_nieRes.Enabled = False
        Me.Button3_nieRes.Location = New System.Drawing.Point(558, 8)
        Me.Button3_nieRes.Name = "Button3_nieRes"
        Me.Button3_nieRes.Size = New System.Drawing.Size(132, 44)
        Me.Button3_nieRes.TabIndex = 60
        Me.Button3_nieRes.Text = "Sprawdź"
        Me.Button3_nieRes.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        Me.Timer3.Interval = 300
        '
        'Button2_nieRes
        '
        Me.Button2_nieRes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.Button4_nieRes.Text = "Potrenuje jescze na tym poziomie !"
        Me.Button4_nieRes.UseVisualStyleBackColor = True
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
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel1.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Location = New System.Drawing.Point(849, 621)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(257, 76)
        Me.Panel1.TabIndex = 65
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
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(163, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 66)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel4.BackgroundImage = My.Resources.Resources.nWyg1400x76
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.PictureBox7)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Location = New System.Drawing.Point(247, 621)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(400, 76)
        Me.Panel4.TabIndex = 66
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(217, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 58)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "0"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.White
        Me.RadioButton1.Location = New System.Drawing.Point(300, 10)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(78, 28)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Litery"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.White
        Me.RadioButton2.Location = New System.Drawing.Point(300, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(74, 28)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "Cyfry"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = My.Resources.Resources.button_zarowka_jasny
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
        Me.Label16.Location = New System.Drawing.Point(79, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 30)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Poziom:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel7_nieRes
        '
        Me.Panel7_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7_nieRes.Controls.Add(Me.Panel9_nieRes)
        Me.Panel7_nieRes.Controls.Add(Me.Panel3_nieRes)
        Me.Panel7_nieRes.Location = New System.Drawing.Point(223, 124)
        Me.Panel7_nieRes.Name = "Panel7_nieRes"
        Me.Panel7_nieRes.Size = New System.Drawing.Size(711, 391)
        Me.Panel7_nieRes.TabIndex = 75
        Me.Panel7_nieRes.Visible = False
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
        Me.Panel9_nieRes.Location = New System.Drawing.Point(6, 265)
        Me.Panel9_nieRes.Name = "Panel9_nieRes"
        Me.Panel9_nieRes.Size = New System.Drawing.Size(698, 114)
        Me.Panel9_nieRes.TabIndex = 68
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 300
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel6.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.Panel11)
        Me.Panel6.Controls.Add(Me.PictureBox11)
        Me.Panel6.Location = New System.Drawing.Point(10, 621)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(226, 76)
        Me.Panel6.TabIndex = 77
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.ramka
        Me.Panel11.Controls.Add(Me.Panel5)
        Me.Panel11.Location = New System.Drawing.Point(83, 12)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(124, 50)
        Me.Panel11.TabIndex = 33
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
        'cwiczenie3_tekstNaOkregu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.drawing_4_SZARY_spokojny
        Me.ClientSize = New System.Drawing.Size(1118, 702)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7_nieRes)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "cwiczenie3_tekstNaOkregu"
        Me.Text = "cwiczenie3_tekstNaOkregu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3_nieRes.ResumeLayout(False)
        Me.dol_nieRes.ResumeLayout(False)
        Me.gora_nieRes.ResumeLayout(False)
        Me.kropka_nieRes.ResumeLayout(False)
        Me.prawo_nieRes.ResumeLayout(False)
        Me.lewo_nieRes.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7_nieRes.ResumeLayout(False)
        Me.Panel9_nieRes.ResumeLayout(False)
        Me.Panel9_nieRes.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3_nieRes As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lewo_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label7_nieRes As System.Windows.Forms.Label
    Friend WithEvents prawo_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label8_nieRes As System.Windows.Forms.Label
    Friend WithEvents dol_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label13_nieRes As System.Windows.Forms.Label
    Friend WithEvents gora_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label6_nieRes As System.Windows.Forms.Label
    Friend WithEvents kropka_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label5_nieRes As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1_nieRes As System.Windows.Forms.TextBox
    Friend WithEvents Button3_nieRes As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Button2_nieRes As System.Windows.Forms.Button
    Friend WithEvents Button4_nieRes As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel7_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel9_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
End Class
