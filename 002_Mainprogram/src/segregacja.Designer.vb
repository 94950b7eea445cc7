<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segregacja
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
        Me.Label_szukana_opis = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_czas = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_koniec = New System.Windows.Forms.Label()
        Me.Timer_czas = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown_poziom
        '
        Me.NumericUpDown_poziom.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label_szukana_opis
        '
        Me.Label_szukana_opis.AutoSize = True
        Me.Label_szukana_opis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.Label_szukana_opis.ForeColor = System.Drawing.Color.White
        Me.Label_szukana_opis.Location = New System.Drawing.Point(500, 14)
        Me.Label_szukana_opis.Size = New System.Drawing.Size(110, 20)
        Me.Label_szukana_opis.Text = "Szukana liczba:"
        Me.Label_szukana_opis.Name = "Label_szukana_opis"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(640, 14)
        Me.Label1.Size = New System.Drawing.Size(18, 20)
        Me.Label1.Text = "0"
        Me.Label1.Name = "Label1"
        '
        'Label_czas
        '
        Me.Label_czas.AutoSize = True
        Me.Label_czas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label_czas.ForeColor = System.Drawing.Color.White
        Me.Label_czas.Location = New System.Drawing.Point(800, 14)
        Me.Label_czas.Size = New System.Drawing.Size(50, 20)
        Me.Label_czas.Text = "00:00"
        Me.Label_czas.Name = "Label_czas"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(330, 20)
        Me.Panel1.Size = New System.Drawing.Size(433, 433)
        Me.Panel1.Name = "Panel1"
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
        'Timer_czas
        '
        Me.Timer_czas.Interval = 1000
        '
        'segregacja
        '
        Me.Panel_gora.Controls.Add(Me.Label_szukana_opis)
        Me.Panel_gora.Controls.Add(Me.Label1)
        Me.Panel_gora.Controls.Add(Me.Label_czas)
        Me.Panel_plansza.Controls.Add(Me.Panel1)
        Me.Panel_plansza.Controls.Add(Me.Label_koniec)
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Name = "segregacja"
        Me.Text = "segregacja"
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_szukana_opis As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_czas As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_koniec As System.Windows.Forms.Label
    Friend WithEvents Timer_czas As System.Windows.Forms.Timer
End Class
