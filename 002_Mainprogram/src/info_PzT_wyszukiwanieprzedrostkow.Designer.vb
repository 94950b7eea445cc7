<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class info_PzT_wyszukiwanieprzedrostkow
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
        Dim ChartArea20 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea21 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(212, 285)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Zrozumiałem"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.White
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(53, 210)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(204, 18)
        Me.LinkLabel1.TabIndex = 16
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Więcej informacji i pomoc"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 318)
        Me.Panel1.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(544, 276)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.PictureBox12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(536, 250)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Zasady gry"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(524, 178)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Ćwiczenie to polega na odnajdowaniu losowo wybieranego zespołu liter w słowach. R" & _
            "olą użytkownika jest wyselekcjonowanie (kliknięcie lewym przyciskiem myszy) słow" & _
            "a, w których ów zespoły się znajdują."
        '
        'PictureBox12
        '
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.Image = My.Resources.Resources.info_znaczek
        Me.PictureBox12.Location = New System.Drawing.Point(4, 196)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(527, 46)
        Me.PictureBox12.TabIndex = 15
        Me.PictureBox12.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Chart1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(536, 250)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Mój postęp"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        ChartArea20.AxisX.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisX.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisX.MinorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea20.AxisX.MinorTickMark.LineColor = System.Drawing.Color.Transparent
        ChartArea20.AxisX2.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisX2.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea20.AxisY.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisY.MajorTickMark.LineColor = System.Drawing.Color.Transparent
        ChartArea20.AxisY.MinorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea20.AxisY.MinorTickMark.LineColor = System.Drawing.Color.Transparent
        ChartArea20.Name = "ChartArea1"
        ChartArea20.Position.Auto = False
        ChartArea20.Position.Height = 94.0!
        ChartArea20.Position.Width = 94.0!
        Me.Chart1.ChartAreas.Add(ChartArea20)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Series20.ChartArea = "ChartArea1"
        Series20.Name = "Series1"
        Me.Chart1.Series.Add(Series20)
        Me.Chart1.Size = New System.Drawing.Size(530, 244)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Chart2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(536, 250)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Moje poziomy gry"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Chart2
        '
        ChartArea21.AxisX.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisX.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisX.MinorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea21.AxisX.MinorTickMark.LineColor = System.Drawing.Color.Transparent
        ChartArea21.AxisX2.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisX2.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea21.AxisY.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisY.MajorTickMark.LineColor = System.Drawing.Color.Transparent
        ChartArea21.AxisY.MinorGrid.LineColor = System.Drawing.Color.Transparent
        ChartArea21.AxisY.MinorTickMark.LineColor = System.Drawing.Color.Transparent
        ChartArea21.Name = "ChartArea1"
        ChartArea21.Position.Auto = False
        ChartArea21.Position.Height = 94.0!
        ChartArea21.Position.Width = 94.0!
        Me.Chart2.ChartAreas.Add(ChartArea21)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart2.Location = New System.Drawing.Point(3, 3)
        Me.Chart2.Name = "Chart2"
        Series21.ChartArea = "ChartArea1"
        Series21.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Series21.Name = "Series1"
        Me.Chart2.Series.Add(Series21)
        Me.Chart2.Size = New System.Drawing.Size(530, 244)
        Me.Chart2.TabIndex = 2
        Me.Chart2.Text = "Chart2"
        '
        'info_PzT_wyszukiwanieprzedrostkow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 318)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "info_PzT_wyszukiwanieprzedrostkow"
        Me.Text = "info_PzT_wyszukiwanieprzedrostkow"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
