<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gra_w_kolory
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
        Me.Panel10_nieRes = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2_nieRes = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9_nieRes = New System.Windows.Forms.Panel()
        Me.Panel8_nieRes = New System.Windows.Forms.Panel()
        Me.Panel7_nieRes = New System.Windows.Forms.Panel()
        Me.Panel6_nieRes = New System.Windows.Forms.Panel()
        Me.Panel5_nieRes = New System.Windows.Forms.Panel()
        Me.Panel4_nieRes = New System.Windows.Forms.Panel()
        Me.Panel3_nieRes = New System.Windows.Forms.Panel()
        Me.Panel1_nieRes = New System.Windows.Forms.Panel()
        Me.Panel13_nieRes = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel14_nieRes = New System.Windows.Forms.Panel()
        Me.PictureBox10_nieRes = New System.Windows.Forms.PictureBox()
        Me.Label12_nieRes = New System.Windows.Forms.Label()
        Me.Label13_nieRes = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2_nieRes = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel23_nieRes = New System.Windows.Forms.Panel()
        Me.PictureBox8_nieRes = New System.Windows.Forms.PictureBox()
        Me.Label6_nieRes = New System.Windows.Forms.Label()
        Me.Panel10_nieRes.SuspendLayout()
        Me.TableLayoutPanel2_nieRes.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14_nieRes.SuspendLayout()
        CType(Me.PictureBox10_nieRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23_nieRes.SuspendLayout()
        CType(Me.PictureBox8_nieRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel10_nieRes
        '
        Me.Panel10_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel10_nieRes.Controls.Add(Me.TableLayoutPanel2_nieRes)
        Me.Panel10_nieRes.Location = New System.Drawing.Point(377, 99)
        Me.Panel10_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10_nieRes.Name = "Panel10_nieRes"
        Me.Panel10_nieRes.Size = New System.Drawing.Size(338, 398)
        Me.Panel10_nieRes.TabIndex = 2
        Me.Panel10_nieRes.Visible = False
        '
        'TableLayoutPanel2_nieRes
        '
        Me.TableLayoutPanel2_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TableLayoutPanel2_nieRes.ColumnCount = 3
        Me.TableLayoutPanel2_nieRes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel2_nieRes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel2_nieRes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel9_nieRes, 2, 2)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel8_nieRes, 1, 2)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel7_nieRes, 0, 2)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel6_nieRes, 2, 1)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel5_nieRes, 1, 1)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel4_nieRes, 0, 1)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel3_nieRes, 2, 0)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel1_nieRes, 1, 0)
        Me.TableLayoutPanel2_nieRes.Controls.Add(Me.Panel13_nieRes, 0, 0)
        Me.TableLayoutPanel2_nieRes.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel2_nieRes.Margin = New System.Windows.Forms.Padding(10)
        Me.TableLayoutPanel2_nieRes.Name = "TableLayoutPanel2_nieRes"
        Me.TableLayoutPanel2_nieRes.RowCount = 3
        Me.TableLayoutPanel2_nieRes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel2_nieRes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel2_nieRes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel2_nieRes.Size = New System.Drawing.Size(318, 378)
        Me.TableLayoutPanel2_nieRes.TabIndex = 1
        '
        'Panel9_nieRes
        '
        Me.Panel9_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel9_nieRes.Location = New System.Drawing.Point(215, 255)
        Me.Panel9_nieRes.Name = "Panel9_nieRes"
        Me.Panel9_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel9_nieRes.TabIndex = 8
        '
        'Panel8_nieRes
        '
        Me.Panel8_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel8_nieRes.Location = New System.Drawing.Point(109, 255)
        Me.Panel8_nieRes.Name = "Panel8_nieRes"
        Me.Panel8_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel8_nieRes.TabIndex = 7
        '
        'Panel7_nieRes
        '
        Me.Panel7_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel7_nieRes.Location = New System.Drawing.Point(3, 255)
        Me.Panel7_nieRes.Name = "Panel7_nieRes"
        Me.Panel7_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel7_nieRes.TabIndex = 6
        '
        'Panel6_nieRes
        '
        Me.Panel6_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel6_nieRes.Location = New System.Drawing.Point(215, 129)
        Me.Panel6_nieRes.Name = "Panel6_nieRes"
        Me.Panel6_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel6_nieRes.TabIndex = 5
        '
        'Panel5_nieRes
        '
        Me.Panel5_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5_nieRes.Location = New System.Drawing.Point(109, 129)
        Me.Panel5_nieRes.Name = "Panel5_nieRes"
        Me.Panel5_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel5_nieRes.TabIndex = 4
        '
        'Panel4_nieRes
        '
        Me.Panel4_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4_nieRes.Location = New System.Drawing.Point(3, 129)
        Me.Panel4_nieRes.Name = "Panel4_nieRes"
        Me.Panel4_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel4_nieRes.TabIndex = 3
        '
        'Panel3_nieRes
        '
        Me.Panel3_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3_nieRes.Location = New System.Drawing.Point(215, 3)
        Me.Panel3_nieRes.Name = "Panel3_nieRes"
        Me.Panel3_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel3_nieRes.TabIndex = 2
        '
        'Panel1_nieRes
        '
        Me.Panel1_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1_nieRes.Location = New System.Drawing.Point(109, 3)
        Me.Panel1_nieRes.Name = "Panel1_nieRes"
        Me.Panel1_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel1_nieRes.TabIndex = 1
        '
        'Panel13_nieRes
        '
        Me.Panel13_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel13_nieRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel13_nieRes.Location = New System.Drawing.Point(3, 3)
        Me.Panel13_nieRes.Name = "Panel13_nieRes"
        Me.Panel13_nieRes.Size = New System.Drawing.Size(100, 120)
        Me.Panel13_nieRes.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Timer2
        '
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel11.BackgroundImage = My.Resources.Resources.nWyg1
        Me.Panel11.Controls.Add(Me.PictureBox7)
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Controls.Add(Me.PictureBox1)
        Me.Panel11.Location = New System.Drawing.Point(568, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(538, 76)
        Me.Panel11.TabIndex = 23
        Me.Panel11.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = My.Resources.Resources.button_Postep_jasny1
        Me.PictureBox7.Location = New System.Drawing.Point(14, 14)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(49, 49)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 31
        Me.PictureBox7.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(64, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(302, 48)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Najlepszy wynik dzisiaj:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(372, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 48)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "0"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel12.BackgroundImage = My.Resources.Resources.nWyg1
        Me.Panel12.Controls.Add(Me.PictureBox6)
        Me.Panel12.Controls.Add(Me.Label10)
        Me.Panel12.Controls.Add(Me.PictureBox3)
        Me.Panel12.Controls.Add(Me.PictureBox2)
        Me.Panel12.Controls.Add(Me.PictureBox4)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Controls.Add(Me.PictureBox5)
        Me.Panel12.Location = New System.Drawing.Point(10, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(538, 76)
        Me.Panel12.TabIndex = 22
        Me.Panel12.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.start1
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = My.Resources.Resources.start_nw
        Me.PictureBox6.Location = New System.Drawing.Point(75, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(142, 51)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 9
        Me.PictureBox6.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(406, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 41)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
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
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(223, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 48)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Poziom:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.PictureBox5.TabIndex = 20
        Me.PictureBox5.TabStop = False
        '
        'Panel14_nieRes
        '
        Me.Panel14_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel14_nieRes.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel14_nieRes.Controls.Add(Me.PictureBox10_nieRes)
        Me.Panel14_nieRes.Controls.Add(Me.Label12_nieRes)
        Me.Panel14_nieRes.Controls.Add(Me.Label13_nieRes)
        Me.Panel14_nieRes.Location = New System.Drawing.Point(789, 99)
        Me.Panel14_nieRes.Name = "Panel14_nieRes"
        Me.Panel14_nieRes.Size = New System.Drawing.Size(257, 76)
        Me.Panel14_nieRes.TabIndex = 25
        Me.Panel14_nieRes.Visible = False
        '
        'PictureBox10_nieRes
        '
        Me.PictureBox10_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10_nieRes.Image = My.Resources.Resources.button_Postep_jasny1
        Me.PictureBox10_nieRes.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox10_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10_nieRes.Name = "PictureBox10_nieRes"
        Me.PictureBox10_nieRes.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox10_nieRes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10_nieRes.TabIndex = 32
        Me.PictureBox10_nieRes.TabStop = False
        '
        'Label12_nieRes
        '
        Me.Label12_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12_nieRes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12_nieRes.ForeColor = System.Drawing.Color.White
        Me.Label12_nieRes.Location = New System.Drawing.Point(71, 5)
        Me.Label12_nieRes.Name = "Label12_nieRes"
        Me.Label12_nieRes.Size = New System.Drawing.Size(95, 66)
        Me.Label12_nieRes.TabIndex = 15
        Me.Label12_nieRes.Text = "Punkty:"
        Me.Label12_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13_nieRes
        '
        Me.Label13_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13_nieRes.ForeColor = System.Drawing.Color.Red
        Me.Label13_nieRes.Location = New System.Drawing.Point(163, 5)
        Me.Label13_nieRes.Name = "Label13_nieRes"
        Me.Label13_nieRes.Size = New System.Drawing.Size(91, 66)
        Me.Label13_nieRes.TabIndex = 16
        Me.Label13_nieRes.Text = "0"
        Me.Label13_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel15.BackgroundImage = My.Resources.Resources.nWyg1
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel15.Controls.Add(Me.PictureBox9)
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Controls.Add(Me.Label15)
        Me.Panel15.Location = New System.Drawing.Point(303, 533)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(452, 76)
        Me.Panel15.TabIndex = 36
        Me.Panel15.Visible = False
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
        Me.PictureBox9.TabIndex = 31
        Me.PictureBox9.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(71, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(257, 60)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Długość sekwencji:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(324, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 60)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "0"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2_nieRes
        '
        Me.Label2_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.Label2_nieRes.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2_nieRes.ForeColor = System.Drawing.Color.Black
        Me.Label2_nieRes.Location = New System.Drawing.Point(163, 5)
        Me.Label2_nieRes.Name = "Label2_nieRes"
        Me.Label2_nieRes.Size = New System.Drawing.Size(91, 66)
        Me.Label2_nieRes.TabIndex = 13
        Me.Label2_nieRes.Text = "0"
        Me.Label2_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer3
        '
        '
        'Panel23_nieRes
        '
        Me.Panel23_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel23_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel23_nieRes.BackgroundImage = My.Resources.Resources.nWygl_257x76
        Me.Panel23_nieRes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel23_nieRes.Controls.Add(Me.Label2_nieRes)
        Me.Panel23_nieRes.Controls.Add(Me.PictureBox8_nieRes)
        Me.Panel23_nieRes.Controls.Add(Me.Label6_nieRes)
        Me.Panel23_nieRes.Location = New System.Drawing.Point(40, 99)
        Me.Panel23_nieRes.Name = "Panel23_nieRes"
        Me.Panel23_nieRes.Size = New System.Drawing.Size(257, 76)
        Me.Panel23_nieRes.TabIndex = 39
        Me.Panel23_nieRes.Visible = False
        '
        'PictureBox8_nieRes
        '
        Me.PictureBox8_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8_nieRes.Image = My.Resources.Resources.szansa_nw
        Me.PictureBox8_nieRes.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox8_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8_nieRes.Name = "PictureBox8_nieRes"
        Me.PictureBox8_nieRes.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox8_nieRes.TabIndex = 30
        Me.PictureBox8_nieRes.TabStop = False
        '
        'Label6_nieRes
        '
        Me.Label6_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6_nieRes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6_nieRes.ForeColor = System.Drawing.Color.White
        Me.Label6_nieRes.Location = New System.Drawing.Point(71, 5)
        Me.Label6_nieRes.Name = "Label6_nieRes"
        Me.Label6_nieRes.Size = New System.Drawing.Size(92, 66)
        Me.Label6_nieRes.TabIndex = 15
        Me.Label6_nieRes.Text = "Szanse:"
        Me.Label6_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gra_w_kolory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.drawing_4_SZARY3
        Me.ClientSize = New System.Drawing.Size(1118, 621)
        Me.Controls.Add(Me.Panel23_nieRes)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel10_nieRes)
        Me.Controls.Add(Me.Panel14_nieRes)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel12)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "gra_w_kolory"
        Me.Text = "gra_w_kolory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel10_nieRes.ResumeLayout(False)
        Me.TableLayoutPanel2_nieRes.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14_nieRes.ResumeLayout(False)
        CType(Me.PictureBox10_nieRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23_nieRes.ResumeLayout(False)
        CType(Me.PictureBox8_nieRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel2_nieRes As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel9_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel8_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel7_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel6_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel5_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel4_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel3_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel1_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel13_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel10_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel14_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label12_nieRes As System.Windows.Forms.Label
    Friend WithEvents Label13_nieRes As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2_nieRes As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel23_nieRes As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8_nieRes As System.Windows.Forms.PictureBox
    Friend WithEvents Label6_nieRes As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10_nieRes As System.Windows.Forms.PictureBox
End Class
