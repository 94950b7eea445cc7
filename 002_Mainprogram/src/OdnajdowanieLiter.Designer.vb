<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OdnajdowanieLiter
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_pozostalo_opis = New System.Windows.Forms.Label()
        Me.Label_pozostalo = New System.Windows.Forms.Label()
        Me.Label_czas = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_koniec = New System.Windows.Forms.Label()
        Me.Timer_czas = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown_poziom
        '
        Me.NumericUpDown_poziom.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(575, 14)
        Me.Label2.Size = New System.Drawing.Size(18, 20)
        Me.Label2.Text = "0"
        Me.Label2.Name = "Label2"
        '
        'Label_pozostalo_opis
        '
        Me.Label_pozostalo_opis.AutoSize = True
        Me.Label_pozostalo_opis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.Label_pozostalo_opis.ForeColor = System.Drawing.Color.White
        Me.Label_pozostalo_opis.Location = New System.Drawing.Point(640, 14)
        Me.Label_pozostalo_opis.Size = New System.Drawing.Size(80, 20)
        Me.Label_pozostalo_opis.Text = "Zostało:"
        Me.Label_pozostalo_opis.Name = "Label_pozostalo_opis"
        '
        'Label_pozostalo
        '
        Me.Label_pozostalo.AutoSize = True
        Me.Label_pozostalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label_pozostalo.ForeColor = System.Drawing.Color.White
        Me.Label_pozostalo.Location = New System.Drawing.Point(725, 14)
        Me.Label_pozostalo.Size = New System.Drawing.Size(18, 20)
        Me.Label_pozostalo.Text = "0"
        Me.Label_pozostalo.Name = "Label_pozostalo"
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
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 10)
        Me.Label1.Size = New System.Drawing.Size(1100, 40)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Text = ""
        Me.Label1.Name = "Label1"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(330, 60)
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
        'OdnajdowanieLiter
        '
        Me.Panel_gora.Controls.Add(Me.Label_punkty_opis)
        Me.Panel_gora.Controls.Add(Me.Label2)
        Me.Panel_gora.Controls.Add(Me.Label_pozostalo_opis)
        Me.Panel_gora.Controls.Add(Me.Label_pozostalo)
        Me.Panel_gora.Controls.Add(Me.Label_czas)
        Me.Panel_plansza.Controls.Add(Me.Label1)
        Me.Panel_plansza.Controls.Add(Me.Panel1)
        Me.Panel_plansza.Controls.Add(Me.Label_koniec)
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Name = "OdnajdowanieLiter"
        Me.Text = "OdnajdowanieLiter"
        CType(Me.NumericUpDown_poziom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_punkty_opis As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_pozostalo_opis As System.Windows.Forms.Label
    Friend WithEvents Label_pozostalo As System.Windows.Forms.Label
    Friend WithEvents Label_czas As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_koniec As System.Windows.Forms.Label
    Friend WithEvents Timer_czas As System.Windows.Forms.Timer
End Class
