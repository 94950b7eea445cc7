<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ukladanka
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
        Me.Label_punkty_opis = New System.Windows.Forms.Label()
        Me.Label_punkty = New System.Windows.Forms.Label()
        Me.Label_ruchy_opis = New System.Windows.Forms.Label()
        Me.Label_ruchy = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label_klocek = New System.Windows.Forms.Label()
        Me.Panel_k1 = New System.Windows.Forms.Panel()
        Me.Panel_k2 = New System.Windows.Forms.Panel()
        Me.Panel_k3 = New System.Windows.Forms.Panel()
        Me.Panel_k4 = New System.Windows.Forms.Panel()
        Me.Label_nastepny = New System.Windows.Forms.Label()
        Me.Panel_n1 = New System.Windows.Forms.Panel()
        Me.Panel_n2 = New System.Windows.Forms.Panel()
        Me.Panel_n3 = New System.Windows.Forms.Panel()
        Me.Panel_n4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel_d1 = New System.Windows.Forms.Panel()
        Me.Panel_d2 = New System.Windows.Forms.Panel()
        Me.Panel_d3 = New System.Windows.Forms.Panel()
        Me.Panel_d4 = New System.Windows.Forms.Panel()
        Me.Label_koniec = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.Panel_k1.SuspendLayout()
        Me.Panel_k2.SuspendLayout()
        Me.Panel_k3.SuspendLayout()
        Me.Panel_k4.SuspendLayout()
        Me.Panel_n1.SuspendLayout()
        Me.Panel_n2.SuspendLayout()
        Me.Panel_n3.SuspendLayout()
        Me.Panel_n4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_d1.SuspendLayout()
        Me.Panel_d2.SuspendLayout()
        Me.Panel_d3.SuspendLayout()
        Me.Panel_d4.SuspendLayout()
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown_poziom
        '
        Me.NumericUpDown_poziom.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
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
        'Label_ruchy_opis
        '
        Me.Label_ruchy_opis.AutoSize = True
        Me.Label_ruchy_opis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.Label_ruchy_opis.ForeColor = System.Drawing.Color.White
        Me.Label_ruchy_opis.Location = New System.Drawing.Point(650, 14)
        Me.Label_ruchy_opis.Size = New System.Drawing.Size(50, 20)
        Me.Label_ruchy_opis.Text = "Ruchy:"
        Me.Label_ruchy_opis.Name = "Label_ruchy_opis"
        '
        'Label_ruchy
        '
        Me.Label_ruchy.AutoSize = True
        Me.Label_ruchy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label_ruchy.ForeColor = System.Drawing.Color.White
        Me.Label_ruchy.Location = New System.Drawing.Point(715, 14)
        Me.Label_ruchy.Size = New System.Drawing.Size(18, 20)
        Me.Label_ruchy.Text = "0"
        Me.Label_ruchy.Name = "Label_ruchy"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label_klocek)
        Me.Panel3.Controls.Add(Me.Panel_k1)
        Me.Panel3.Controls.Add(Me.Panel_k2)
        Me.Panel3.Controls.Add(Me.Panel_k3)
        Me.Panel3.Controls.Add(Me.Panel_k4)
        Me.Panel3.Controls.Add(Me.Label_nastepny)
        Me.Panel3.Controls.Add(Me.Panel_n1)
        Me.Panel3.Controls.Add(Me.Panel_n2)
        Me.Panel3.Controls.Add(Me.Panel_n3)
        Me.Panel3.Controls.Add(Me.Panel_n4)
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.Location = New System.Drawing.Point(345, 5)
        Me.Panel3.Size = New System.Drawing.Size(410, 110)
        Me.Panel3.Name = "Panel3"
        '
        'Label_klocek
        '
        Me.Label_klocek.AutoSize = True
        Me.Label_klocek.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!)
        Me.Label_klocek.Location = New System.Drawing.Point(5, 45)
        Me.Label_klocek.Size = New System.Drawing.Size(60, 18)
        Me.Label_klocek.Text = "Klocek:"
        Me.Label_klocek.Name = "Label_klocek"
        '
        'Panel_k1
        '
        Me.Panel_k1.Location = New System.Drawing.Point(90, 5)
        Me.Panel_k1.Size = New System.Drawing.Size(49, 49)
        Me.Panel_k1.Name = "Panel_k1"
        '
        'Panel_k2
        '
        Me.Panel_k2.Location = New System.Drawing.Point(90, 54)
        Me.Panel_k2.Size = New System.Drawing.Size(49, 49)
        Me.Panel_k2.Name = "Panel_k2"
        '
        'Panel_k3
        '
        Me.Panel_k3.Location = New System.Drawing.Point(139, 5)
        Me.Panel_k3.Size = New System.Drawing.Size(49, 49)
        Me.Panel_k3.Name = "Panel_k3"
        '
        'Panel_k4
        '
        Me.Panel_k4.Location = New System.Drawing.Point(139, 54)
        Me.Panel_k4.Size = New System.Drawing.Size(49, 49)
        Me.Panel_k4.Name = "Panel_k4"
        '
        'Label_nastepny
        '
        Me.Label_nastepny.AutoSize = True
        Me.Label_nastepny.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!)
        Me.Label_nastepny.Location = New System.Drawing.Point(215, 45)
        Me.Label_nastepny.Size = New System.Drawing.Size(75, 18)
        Me.Label_nastepny.Text = "Następny:"
        Me.Label_nastepny.Name = "Label_nastepny"
        '
        'Panel_n1
        '
        Me.Panel_n1.Location = New System.Drawing.Point(305, 5)
        Me.Panel_n1.Size = New System.Drawing.Size(49, 49)
        Me.Panel_n1.Name = "Panel_n1"
        '
        'Panel_n2
        '
        Me.Panel_n2.Location = New System.Drawing.Point(305, 54)
        Me.Panel_n2.Size = New System.Drawing.Size(49, 49)
        Me.Panel_n2.Name = "Panel_n2"
        '
        'Panel_n3
        '
        Me.Panel_n3.Location = New System.Drawing.Point(354, 5)
        Me.Panel_n3.Size = New System.Drawing.Size(49, 49)
        Me.Panel_n3.Name = "Panel_n3"
        '
        'Panel_n4
        '
        Me.Panel_n4.Location = New System.Drawing.Point(354, 54)
        Me.Panel_n4.Size = New System.Drawing.Size(49, 49)
        Me.Panel_n4.Name = "Panel_n4"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(450, 125)
        Me.Panel1.Size = New System.Drawing.Size(198, 198)
        Me.Panel1.Name = "Panel1"
        '
        'Panel_d1
        '
        Me.Panel_d1.Visible = False
        Me.Panel_d1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_d1.Size = New System.Drawing.Size(10, 10)
        Me.Panel_d1.Name = "Panel_d1"
        '
        'Panel_d2
        '
        Me.Panel_d2.Visible = False
        Me.Panel_d2.Location = New System.Drawing.Point(0, 0)
        Me.Panel_d2.Size = New System.Drawing.Size(10, 10)
        Me.Panel_d2.Name = "Panel_d2"
        '
        'Panel_d3
        '
        Me.Panel_d3.Visible = False
        Me.Panel_d3.Location = New System.Drawing.Point(0, 0)
        Me.Panel_d3.Size = New System.Drawing.Size(10, 10)
        Me.Panel_d3.Name = "Panel_d3"
        '
        'Panel_d4
        '
        Me.Panel_d4.Visible = False
        Me.Panel_d4.Location = New System.Drawing.Point(0, 0)
        Me.Panel_d4.Size = New System.Drawing.Size(10, 10)
        Me.Panel_d4.Name = "Panel_d4"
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
        'ukladanka
        '
        Me.Panel_gora.Controls.Add(Me.Label_punkty_opis)
        Me.Panel_gora.Controls.Add(Me.Label_punkty)
        Me.Panel_gora.Controls.Add(Me.Label_ruchy_opis)
        Me.Panel_gora.Controls.Add(Me.Label_ruchy)
        Me.Panel_plansza.Controls.Add(Me.Panel3)
        Me.Panel_plansza.Controls.Add(Me.Panel1)
        Me.Panel_plansza.Controls.Add(Me.Panel_d1)
        Me.Panel_plansza.Controls.Add(Me.Panel_d2)
        Me.Panel_plansza.Controls.Add(Me.Panel_d3)
        Me.Panel_plansza.Controls.Add(Me.Panel_d4)
        Me.Panel_plansza.Controls.Add(Me.Label_koniec)
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Name = "ukladanka"
        Me.Text = "ukladanka"
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel_k1.ResumeLayout(False)
        Me.Panel_k2.ResumeLayout(False)
        Me.Panel_k3.ResumeLayout(False)
        Me.Panel_k4.ResumeLayout(False)
        Me.Panel_n1.ResumeLayout(False)
        Me.Panel_n2.ResumeLayout(False)
        Me.Panel_n3.ResumeLayout(False)
        Me.Panel_n4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel_d1.ResumeLayout(False)
        Me.Panel_d2.ResumeLayout(False)
        Me.Panel_d3.ResumeLayout(False)
        Me.Panel_d4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_punkty_opis As System.Windows.Forms.Label
    Friend WithEvents Label_punkty As System.Windows.Forms.Label
    Friend WithEvents Label_ruchy_opis As System.Windows.Forms.Label
    Friend WithEvents Label_ruchy As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_klocek As System.Windows.Forms.Label
    Friend WithEvents Panel_k1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_k2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_k3 As System.Windows.Forms.Panel
    Friend WithEvents Panel_k4 As System.Windows.Forms.Panel
    Friend WithEvents Label_nastepny As System.Windows.Forms.Label
    Friend WithEvents Panel_n1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_n2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_n3 As System.Windows.Forms.Panel
    Friend WithEvents Panel_n4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_d1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_d2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_d3 As System.Windows.Forms.Panel
    Friend WithEvents Panel_d4 As System.Windows.Forms.Panel
    Friend WithEvents Label_koniec As System.Windows.Forms.Label
End Class
