<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kosci_sumowaniewpamieci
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
        Me.Label_czas = New System.Windows.Forms.Label()
        Me.Panel_kostki = New System.Windows.Forms.Panel()
        Me.Label_pytanie = New System.Windows.Forms.Label()
        Me.TextBox_odp = New System.Windows.Forms.TextBox()
        Me.Button_sprawdz = New System.Windows.Forms.Button()
        Me.Label_odp = New System.Windows.Forms.Label()
        Me.Label_koniec = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_czas = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_kostki.SuspendLayout()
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
        'Label_czas
        '
        Me.Label_czas.AutoSize = True
        Me.Label_czas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label_czas.ForeColor = System.Drawing.Color.White
        Me.Label_czas.Location = New System.Drawing.Point(800, 14)
        Me.Label_czas.Size = New System.Drawing.Size(50, 20)
        Me.Label_czas.Text = "02:00"
        Me.Label_czas.Name = "Label_czas"
        '
        'Panel_kostki
        '
        Me.Panel_kostki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_kostki.BackColor = System.Drawing.Color.White
        Me.Panel_kostki.Location = New System.Drawing.Point(150, 20)
        Me.Panel_kostki.Size = New System.Drawing.Size(800, 420)
        Me.Panel_kostki.Name = "Panel_kostki"
        '
        'Label_pytanie
        '
        Me.Label_pytanie.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_pytanie.AutoSize = True
        Me.Label_pytanie.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!)
        Me.Label_pytanie.Location = New System.Drawing.Point(300, 470)
        Me.Label_pytanie.Size = New System.Drawing.Size(110, 24)
        Me.Label_pytanie.Text = "Suma oczek:"
        Me.Label_pytanie.Name = "Label_pytanie"
        '
        'TextBox_odp
        '
        Me.TextBox_odp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox_odp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!)
        Me.TextBox_odp.Location = New System.Drawing.Point(420, 466)
        Me.TextBox_odp.Size = New System.Drawing.Size(100, 29)
        Me.TextBox_odp.Enabled = False
        Me.TextBox_odp.Name = "TextBox_odp"
        '
        'Button_sprawdz
        '
        Me.Button_sprawdz.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_sprawdz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.Button_sprawdz.Location = New System.Drawing.Point(540, 464)
        Me.Button_sprawdz.Size = New System.Drawing.Size(110, 32)
        Me.Button_sprawdz.Text = "Sprawdź"
        Me.Button_sprawdz.Enabled = False
        Me.Button_sprawdz.UseVisualStyleBackColor = True
        Me.Button_sprawdz.Name = "Button_sprawdz"
        '
        'Label_odp
        '
        Me.Label_odp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label_odp.AutoSize = True
        Me.Label_odp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Bold)
        Me.Label_odp.Location = New System.Drawing.Point(670, 470)
        Me.Label_odp.Size = New System.Drawing.Size(0, 24)
        Me.Label_odp.Text = ""
        Me.Label_odp.Name = "Label_odp"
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
        Me.Timer1.Interval = 1500
        '
        'Timer_czas
        '
        Me.Timer_czas.Interval = 1000
        '
        'Kosci_sumowaniewpamieci
        '
        Me.Panel_gora.Controls.Add(Me.Label_punkty_opis)
        Me.Panel_gora.Controls.Add(Me.Label_punkty)
        Me.Panel_gora.Controls.Add(Me.Label_czas)
        Me.Panel_plansza.Controls.Add(Me.Panel_kostki)
        Me.Panel_plansza.Controls.Add(Me.Label_pytanie)
        Me.Panel_plansza.Controls.Add(Me.TextBox_odp)
        Me.Panel_plansza.Controls.Add(Me.Button_sprawdz)
        Me.Panel_plansza.Controls.Add(Me.Label_odp)
        Me.Panel_plansza.Controls.Add(Me.Label_koniec)
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Name = "Kosci_sumowaniewpamieci"
        Me.Text = "Kosci_sumowaniewpamieci"
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_kostki.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_punkty_opis As System.Windows.Forms.Label
    Friend WithEvents Label_punkty As System.Windows.Forms.Label
    Friend WithEvents Label_czas As System.Windows.Forms.Label
    Friend WithEvents Panel_kostki As System.Windows.Forms.Panel
    Friend WithEvents Label_pytanie As System.Windows.Forms.Label
    Friend WithEvents TextBox_odp As System.Windows.Forms.TextBox
    Friend WithEvents Button_sprawdz As System.Windows.Forms.Button
    Friend WithEvents Label_odp As System.Windows.Forms.Label
    Friend WithEvents Label_koniec As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer_czas As System.Windows.Forms.Timer
End Class
