<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trening_mentalny_cwiczenie2
    Inherits TM_cwiczenie_baza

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
        Me.Label_punkty_opis = New System.Windows.Forms.Label()
        Me.Label_punkty = New System.Windows.Forms.Label()
        Me.Label_szanse = New System.Windows.Forms.Label()
        Me.Panel_dzialanie1 = New System.Windows.Forms.Panel()
        Me.Panel_dzialanie2 = New System.Windows.Forms.Panel()
        Me.Panel_A = New System.Windows.Forms.Panel()
        Me.Panel_B = New System.Windows.Forms.Panel()
        Me.Panel_C = New System.Windows.Forms.Panel()
        Me.Label_koniec = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_dzialanie1.SuspendLayout()
        Me.Panel_dzialanie2.SuspendLayout()
        Me.Panel_A.SuspendLayout()
        Me.Panel_B.SuspendLayout()
        Me.Panel_C.SuspendLayout()
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown_poziom
        '
        Me.NumericUpDown_poziom.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label_punkty_opis
        '
        Me.Label_punkty_opis.AutoSize = True
        Me.Label_punkty_opis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.Label_punkty_opis.ForeColor = System.Drawing.Color.White
        Me.Label_punkty_opis.Location = New System.Drawing.Point(500, 14)
        Me.Label_punkty_opis.Size = New System.Drawing.Size(60, 20)
        Me.Label_punkty_opis.Text = "Punkty:"
        Me.Label_punkty_opis.Name = "Label_punkty_opis"
        '
        'Label_punkty
        '
        Me.Label_punkty.AutoSize = True
        Me.Label_punkty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label_punkty.ForeColor = System.Drawing.Color.White
        Me.Label_punkty.Location = New System.Drawing.Point(575, 14)
        Me.Label_punkty.Size = New System.Drawing.Size(18, 20)
        Me.Label_punkty.Text = "0"
        Me.Label_punkty.Name = "Label_punkty"
        '
        'Label_szanse
        '
        Me.Label_szanse.AutoSize = True
        Me.Label_szanse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.Label_szanse.ForeColor = System.Drawing.Color.White
        Me.Label_szanse.Location = New System.Drawing.Point(650, 14)
        Me.Label_szanse.Size = New System.Drawing.Size(80, 20)
        Me.Label_szanse.Text = "Szanse: 3"
        Me.Label_szanse.Name = "Label_szanse"
        '
        'Panel_dzialanie1
        '
        Me.Panel_dzialanie1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_dzialanie1.BackColor = System.Drawing.Color.White
        Me.Panel_dzialanie1.Location = New System.Drawing.Point(100, 40)
        Me.Panel_dzialanie1.Size = New System.Drawing.Size(420, 220)
        Me.Panel_dzialanie1.Name = "Panel_dzialanie1"
        '
        'Panel_dzialanie2
        '
        Me.Panel_dzialanie2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_dzialanie2.BackColor = System.Drawing.Color.White
        Me.Panel_dzialanie2.Location = New System.Drawing.Point(580, 40)
        Me.Panel_dzialanie2.Size = New System.Drawing.Size(420, 220)
        Me.Panel_dzialanie2.Name = "Panel_dzialanie2"
        '
        'Panel_A
        '
        Me.Panel_A.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel_A.Location = New System.Drawing.Point(400, 320)
        Me.Panel_A.Size = New System.Drawing.Size(90, 90)
        Me.Panel_A.Name = "Panel_A"
        '
        'Panel_B
        '
        Me.Panel_B.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel_B.Location = New System.Drawing.Point(505, 320)
        Me.Panel_B.Size = New System.Drawing.Size(90, 90)
        Me.Panel_B.Name = "Panel_B"
        '
        'Panel_C
        '
        Me.Panel_C.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel_C.Location = New System.Drawing.Point(610, 320)
        Me.Panel_C.Size = New System.Drawing.Size(90, 90)
        Me.Panel_C.Name = "Panel_C"
        '
        'Label_koniec
        '
        Me.Label_koniec.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_koniec.Font = New System.Drawing.Font("Microsoft Sans Serif", 20!, System.Drawing.FontStyle.Bold)
        Me.Label_koniec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_koniec.Location = New System.Drawing.Point(200, 480)
        Me.Label_koniec.Size = New System.Drawing.Size(700, 60)
        Me.Label_koniec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_koniec.Visible = False
        Me.Label_koniec.Text = ""
        Me.Label_koniec.Name = "Label_koniec"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'trening_mentalny_cwiczenie2
        '
        Me.Panel_gora.Controls.Add(Me.Label_punkty_opis)
        Me.Panel_gora.Controls.Add(Me.Label_punkty)
        Me.Panel_gora.Controls.Add(Me.Label_szanse)
        Me.Panel_plansza.Controls.Add(Me.Panel_dzialanie1)
        Me.Panel_plansza.Controls.Add(Me.Panel_dzialanie2)
        Me.Panel_plansza.Controls.Add(Me.Panel_A)
        Me.Panel_plansza.Controls.Add(Me.Panel_B)
        Me.Panel_plansza.Controls.Add(Me.Panel_C)
        Me.Panel_plansza.Controls.Add(Me.Label_koniec)
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Name = "trening_mentalny_cwiczenie2"
        Me.Text = "trening_mentalny_cwiczenie2"
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_dzialanie1.ResumeLayout(False)
        Me.Panel_dzialanie2.ResumeLayout(False)
        Me.Panel_A.ResumeLayout(False)
        Me.Panel_B.ResumeLayout(False)
        Me.Panel_C.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_punkty_opis As System.Windows.Forms.Label
    Friend WithEvents Label_punkty As System.Windows.Forms.Label
    Friend WithEvents Label_szanse As System.Windows.Forms.Label
    Friend WithEvents Panel_dzialanie1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_dzialanie2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_A As System.Windows.Forms.Panel
    Friend WithEvents Panel_B As System.Windows.Forms.Panel
    Friend WithEvents Panel_C As System.Windows.Forms.Panel
    Friend WithEvents Label_koniec As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
