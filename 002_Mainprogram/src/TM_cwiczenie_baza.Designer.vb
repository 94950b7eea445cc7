<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TM_cwiczenie_baza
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
        Me.Panel_gora = New System.Windows.Forms.Panel()
        Me.Label_poziom = New System.Windows.Forms.Label()
        Me.NumericUpDown_poziom = New System.Windows.Forms.NumericUpDown()
        Me.Button_start = New System.Windows.Forms.Button()
        Me.Label_najlepszy_opis = New System.Windows.Forms.Label()
        Me.Label_najlepszy = New System.Windows.Forms.Label()
        Me.Button_koniec = New System.Windows.Forms.Button()
        Me.Panel_plansza = New System.Windows.Forms.Panel()
        Me.Panel_gora.SuspendLayout()
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_gora
        '
        Me.Panel_gora.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_gora.Controls.Add(Me.Label_poziom)
        Me.Panel_gora.Controls.Add(Me.NumericUpDown_poziom)
        Me.Panel_gora.Controls.Add(Me.Button_start)
        Me.Panel_gora.Controls.Add(Me.Label_najlepszy_opis)
        Me.Panel_gora.Controls.Add(Me.Label_najlepszy)
        Me.Panel_gora.Controls.Add(Me.Button_koniec)
        Me.Panel_gora.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_gora.Location = New System.Drawing.Point(0, 0)
        Me.Panel_gora.Name = "Panel_gora"
        Me.Panel_gora.Size = New System.Drawing.Size(1100, 50)
        Me.Panel_gora.TabIndex = 0
        '
        'Label_poziom
        '
        Me.Label_poziom.AutoSize = True
        Me.Label_poziom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label_poziom.ForeColor = System.Drawing.Color.White
        Me.Label_poziom.Location = New System.Drawing.Point(10, 14)
        Me.Label_poziom.Name = "Label_poziom"
        Me.Label_poziom.Size = New System.Drawing.Size(60, 20)
        Me.Label_poziom.TabIndex = 0
        Me.Label_poziom.Text = "Poziom:"
        '
        'NumericUpDown_poziom
        '
        Me.NumericUpDown_poziom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.NumericUpDown_poziom.Location = New System.Drawing.Point(80, 12)
        Me.NumericUpDown_poziom.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown_poziom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_poziom.Name = "NumericUpDown_poziom"
        Me.NumericUpDown_poziom.Size = New System.Drawing.Size(70, 26)
        Me.NumericUpDown_poziom.TabIndex = 1
        Me.NumericUpDown_poziom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button_start
        '
        Me.Button_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button_start.Location = New System.Drawing.Point(165, 9)
        Me.Button_start.Name = "Button_start"
        Me.Button_start.Size = New System.Drawing.Size(100, 32)
        Me.Button_start.TabIndex = 2
        Me.Button_start.Text = "Start"
        Me.Button_start.UseVisualStyleBackColor = True
        '
        'Label_najlepszy_opis
        '
        Me.Label_najlepszy_opis.AutoSize = True
        Me.Label_najlepszy_opis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label_najlepszy_opis.ForeColor = System.Drawing.Color.White
        Me.Label_najlepszy_opis.Location = New System.Drawing.Point(280, 14)
        Me.Label_najlepszy_opis.Name = "Label_najlepszy_opis"
        Me.Label_najlepszy_opis.Size = New System.Drawing.Size(130, 20)
        Me.Label_najlepszy_opis.TabIndex = 3
        Me.Label_najlepszy_opis.Text = "Najlepszy wynik:"
        '
        'Label_najlepszy
        '
        Me.Label_najlepszy.AutoSize = True
        Me.Label_najlepszy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label_najlepszy.ForeColor = System.Drawing.Color.White
        Me.Label_najlepszy.Location = New System.Drawing.Point(430, 14)
        Me.Label_najlepszy.Name = "Label_najlepszy"
        Me.Label_najlepszy.Size = New System.Drawing.Size(18, 20)
        Me.Label_najlepszy.TabIndex = 4
        Me.Label_najlepszy.Text = "0"
        '
        'Button_koniec
        '
        Me.Button_koniec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_koniec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button_koniec.Location = New System.Drawing.Point(980, 9)
        Me.Button_koniec.Name = "Button_koniec"
        Me.Button_koniec.Size = New System.Drawing.Size(110, 32)
        Me.Button_koniec.TabIndex = 6
        Me.Button_koniec.Text = "Zakończ"
        Me.Button_koniec.UseVisualStyleBackColor = True
        '
        'Panel_plansza
        '
        Me.Panel_plansza.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_plansza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_plansza.Location = New System.Drawing.Point(0, 50)
        Me.Panel_plansza.Name = "Panel_plansza"
        Me.Panel_plansza.Size = New System.Drawing.Size(1100, 630)
        Me.Panel_plansza.TabIndex = 1
        '
        'TM_cwiczenie_baza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Controls.Add(Me.Panel_plansza)
        Me.Controls.Add(Me.Panel_gora)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "TM_cwiczenie_baza"
        Me.Text = "TM_cwiczenie_baza"
        Me.Panel_gora.ResumeLayout(False)
        Me.Panel_gora.PerformLayout()
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_gora As System.Windows.Forms.Panel
    Friend WithEvents Label_poziom As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_poziom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_start As System.Windows.Forms.Button
    Friend WithEvents Label_najlepszy_opis As System.Windows.Forms.Label
    Friend WithEvents Label_najlepszy As System.Windows.Forms.Label
    Friend WithEvents Button_koniec As System.Windows.Forms.Button
    Friend WithEvents Panel_plansza As System.Windows.Forms.Panel
End Class
