<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dzien6_graWkolory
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
        Me.Panel10_nieRes = New System.Windows.Forms.Panel()
        Me.Button1_nieRes = New System.Windows.Forms.Button()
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
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel23_nieRes = New System.Windows.Forms.Panel()
        Me.Label2_nieRes = New System.Windows.Forms.Label()
        Me.PictureBox8_nieRes = New System.Windows.Forms.PictureBox()
        Me.Label6_nieRes = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel12_nieRes = New System.Windows.Forms.Panel()
        Me.PictureBox10_nieRes = New System.Windows.Forms.PictureBox()
        Me.Label7_nieRes = New System.Windows.Forms.Label()
        Me.Label13_nieRes = New System.Windows.Forms.Label()
        Me.Panel10_nieRes.SuspendLayout()
        Me.TableLayoutPanel2_nieRes.SuspendLayout()
        Me.Panel23_nieRes.SuspendLayout()
        CType(Me.PictureBox8_nieRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12_nieRes.SuspendLayout()
        CType(Me.PictureBox10_nieRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel10_nieRes
        '
        Me.Panel10_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel10_nieRes.Controls.Add(Me.Button1_nieRes)
        Me.Panel10_nieRes.Controls.Add(Me.TableLayoutPanel2_nieRes)
        Me.Panel10_nieRes.Location = New System.Drawing.Point(338, 18)
        Me.Panel10_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10_nieRes.Name = "Panel10_nieRes"
        Me.Panel10_nieRes.Size = New System.Drawing.Size(338, 398)
        Me.Panel10_nieRes.TabIndex = 38
        Me.Panel10_nieRes.Visible = False
        '
        'Button1_nieRes
        '
        Me.Button1_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1_nieRes.Location = New System.Drawing.Point(106, 173)
        Me.Button1_nieRes.Name = "Button1_nieRes"
        Me.Button1_nieRes.Size = New System.Drawing.Size(125, 51)
        Me.Button1_nieRes.TabIndex = 32
        Me.Button1_nieRes.Text = "Start"
        Me.Button1_nieRes.UseVisualStyleBackColor = True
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
        'Panel23_nieRes
        '
        Me.Panel23_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel23_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel23_nieRes.BackgroundImage = Global.Main_program.My.Resources.Resources.nWygl_257x76
        Me.Panel23_nieRes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel23_nieRes.Controls.Add(Me.Label2_nieRes)
        Me.Panel23_nieRes.Controls.Add(Me.PictureBox8_nieRes)
        Me.Panel23_nieRes.Controls.Add(Me.Label6_nieRes)
        Me.Panel23_nieRes.Location = New System.Drawing.Point(78, 101)
        Me.Panel23_nieRes.Name = "Panel23_nieRes"
        Me.Panel23_nieRes.Size = New System.Drawing.Size(257, 76)
        Me.Panel23_nieRes.TabIndex = 44
        '
        'Label2_nieRes
        '
        Me.Label2_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.Label2_nieRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2_nieRes.ForeColor = System.Drawing.Color.Black
        Me.Label2_nieRes.Location = New System.Drawing.Point(181, 5)
        Me.Label2_nieRes.Name = "Label2_nieRes"
        Me.Label2_nieRes.Size = New System.Drawing.Size(75, 66)
        Me.Label2_nieRes.TabIndex = 13
        Me.Label2_nieRes.Text = "0"
        Me.Label2_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox8_nieRes
        '
        Me.PictureBox8_nieRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8_nieRes.Image = Global.Main_program.My.Resources.Resources.szansa_nw
        Me.PictureBox8_nieRes.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox8_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8_nieRes.Name = "PictureBox8_nieRes"
        Me.PictureBox8_nieRes.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox8_nieRes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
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
        Me.Label6_nieRes.Size = New System.Drawing.Size(118, 66)
        Me.Label6_nieRes.TabIndex = 15
        Me.Label6_nieRes.Text = "Szanse:"
        Me.Label6_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel11.BackgroundImage = Global.Main_program.My.Resources.Resources.nWyg1
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.Controls.Add(Me.PictureBox9)
        Me.Panel11.Controls.Add(Me.Label4)
        Me.Panel11.Controls.Add(Me.Label15)
        Me.Panel11.Location = New System.Drawing.Point(265, 462)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(452, 76)
        Me.Panel11.TabIndex = 43
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = Global.Main_program.My.Resources.Resources.button_zarowka_jasny
        Me.PictureBox9.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 31
        Me.PictureBox9.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(71, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(257, 60)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Długość sekwencji:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(324, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 60)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "0"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12_nieRes
        '
        Me.Panel12_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel12_nieRes.BackgroundImage = Global.Main_program.My.Resources.Resources.nWygl_257x76
        Me.Panel12_nieRes.Controls.Add(Me.PictureBox10_nieRes)
        Me.Panel12_nieRes.Controls.Add(Me.Label7_nieRes)
        Me.Panel12_nieRes.Controls.Add(Me.Label13_nieRes)
        Me.Panel12_nieRes.Location = New System.Drawing.Point(679, 101)
        Me.Panel12_nieRes.Name = "Panel12_nieRes"
        Me.Panel12_nieRes.Size = New System.Drawing.Size(257, 76)
        Me.Panel12_nieRes.TabIndex = 42
        '
        'PictureBox10_nieRes
        '
        Me.PictureBox10_nieRes.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10_nieRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10_nieRes.Image = Global.Main_program.My.Resources.Resources.button_Postep_jasny1
        Me.PictureBox10_nieRes.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox10_nieRes.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10_nieRes.Name = "PictureBox10_nieRes"
        Me.PictureBox10_nieRes.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox10_nieRes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10_nieRes.TabIndex = 32
        Me.PictureBox10_nieRes.TabStop = False
        '
        'Label7_nieRes
        '
        Me.Label7_nieRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7_nieRes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7_nieRes.ForeColor = System.Drawing.Color.White
        Me.Label7_nieRes.Location = New System.Drawing.Point(71, 5)
        Me.Label7_nieRes.Name = "Label7_nieRes"
        Me.Label7_nieRes.Size = New System.Drawing.Size(95, 66)
        Me.Label7_nieRes.TabIndex = 15
        Me.Label7_nieRes.Text = "Punkty:"
        Me.Label7_nieRes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'dzien6_graWkolory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel23_nieRes)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel12_nieRes)
        Me.Controls.Add(Me.Panel10_nieRes)
        Me.DoubleBuffered = True
        Me.Name = "dzien6_graWkolory"
        Me.Size = New System.Drawing.Size(1007, 700)
        Me.Panel10_nieRes.ResumeLayout(False)
        Me.TableLayoutPanel2_nieRes.ResumeLayout(False)
        Me.Panel23_nieRes.ResumeLayout(False)
        CType(Me.PictureBox8_nieRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12_nieRes.ResumeLayout(False)
        CType(Me.PictureBox10_nieRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel10_nieRes As System.Windows.Forms.Panel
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
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Panel23_nieRes As System.Windows.Forms.Panel
    Friend WithEvents Label2_nieRes As System.Windows.Forms.Label
    Friend WithEvents PictureBox8_nieRes As System.Windows.Forms.PictureBox
    Friend WithEvents Label6_nieRes As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel12_nieRes As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10_nieRes As System.Windows.Forms.PictureBox
    Friend WithEvents Label7_nieRes As System.Windows.Forms.Label
    Friend WithEvents Label13_nieRes As System.Windows.Forms.Label
    Friend WithEvents Button1_nieRes As System.Windows.Forms.Button

End Class
