Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Layout piece of the number-words info window (the other pieces declare the controls and hold
''' the load/save code): a tab with a 10 x 10 grid of word boxes, one per number 0-99, two
''' progress charts (points and level), the help link and the save button.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Info_Zapamietywanie_Liczb
    Inherits System.Windows.Forms.Form

    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls come first, then the helper object and the three empty lists the charts read.
    ''' generujWykres2 reads the levels list at each position of the dates list, so that list must
    ''' hold at least as many items.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Szybkosc_czytania_class = New Szybkosc_czytania_class
        zapamietywanie_liczb_punkty = New List(Of Integer)
        zapamietywanie_liczb_Daty = New List(Of Date)
        zapamietywanie_liczb_poziomy = New List(Of Integer)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally lets the base form dispose even if releasing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(629, 428)
        Me.Panel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(623, 385)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.PictureBox12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(615, 359)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Opis"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Chart1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(615, 359)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Punkty"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Chart2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(615, 359)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Poziom"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.TextBox1)
        Me.TabPage4.Controls.Add(Me.TextBox2)
        Me.TabPage4.Controls.Add(Me.TextBox3)
        Me.TabPage4.Controls.Add(Me.TextBox4)
        Me.TabPage4.Controls.Add(Me.TextBox5)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage4.Controls.Add(Me.TextBox7)
        Me.TabPage4.Controls.Add(Me.TextBox8)
        Me.TabPage4.Controls.Add(Me.TextBox9)
        Me.TabPage4.Controls.Add(Me.TextBox10)
        Me.TabPage4.Controls.Add(Me.TextBox11)
        Me.TabPage4.Controls.Add(Me.TextBox12)
        Me.TabPage4.Controls.Add(Me.TextBox13)
        Me.TabPage4.Controls.Add(Me.TextBox14)
        Me.TabPage4.Controls.Add(Me.TextBox15)
        Me.TabPage4.Controls.Add(Me.TextBox16)
        Me.TabPage4.Controls.Add(Me.TextBox17)
        Me.TabPage4.Controls.Add(Me.TextBox18)
        Me.TabPage4.Controls.Add(Me.TextBox19)
        Me.TabPage4.Controls.Add(Me.TextBox20)
        Me.TabPage4.Controls.Add(Me.TextBox21)
        Me.TabPage4.Controls.Add(Me.TextBox22)
        Me.TabPage4.Controls.Add(Me.TextBox23)
        Me.TabPage4.Controls.Add(Me.TextBox24)
        Me.TabPage4.Controls.Add(Me.TextBox25)
        Me.TabPage4.Controls.Add(Me.TextBox26)
        Me.TabPage4.Controls.Add(Me.TextBox27)
        Me.TabPage4.Controls.Add(Me.TextBox28)
        Me.TabPage4.Controls.Add(Me.TextBox29)
        Me.TabPage4.Controls.Add(Me.TextBox30)
        Me.TabPage4.Controls.Add(Me.TextBox31)
        Me.TabPage4.Controls.Add(Me.TextBox32)
        Me.TabPage4.Controls.Add(Me.TextBox33)
        Me.TabPage4.Controls.Add(Me.TextBox34)
        Me.TabPage4.Controls.Add(Me.TextBox35)
        Me.TabPage4.Controls.Add(Me.TextBox36)
        Me.TabPage4.Controls.Add(Me.TextBox37)
        Me.TabPage4.Controls.Add(Me.TextBox38)
        Me.TabPage4.Controls.Add(Me.TextBox39)
        Me.TabPage4.Controls.Add(Me.TextBox40)
        Me.TabPage4.Controls.Add(Me.TextBox41)
        Me.TabPage4.Controls.Add(Me.TextBox42)
        Me.TabPage4.Controls.Add(Me.TextBox43)
        Me.TabPage4.Controls.Add(Me.TextBox44)
        Me.TabPage4.Controls.Add(Me.TextBox45)
        Me.TabPage4.Controls.Add(Me.TextBox46)
        Me.TabPage4.Controls.Add(Me.TextBox47)
        Me.TabPage4.Controls.Add(Me.TextBox48)
        Me.TabPage4.Controls.Add(Me.TextBox49)
        Me.TabPage4.Controls.Add(Me.TextBox50)
        Me.TabPage4.Controls.Add(Me.TextBox51)
        Me.TabPage4.Controls.Add(Me.TextBox52)
        Me.TabPage4.Controls.Add(Me.TextBox53)
        Me.TabPage4.Controls.Add(Me.TextBox54)
        Me.TabPage4.Controls.Add(Me.TextBox55)
        Me.TabPage4.Controls.Add(Me.TextBox56)
        Me.TabPage4.Controls.Add(Me.TextBox57)
        Me.TabPage4.Controls.Add(Me.TextBox58)
        Me.TabPage4.Controls.Add(Me.TextBox59)
        Me.TabPage4.Controls.Add(Me.TextBox60)
        Me.TabPage4.Controls.Add(Me.TextBox61)
        Me.TabPage4.Controls.Add(Me.TextBox62)
        Me.TabPage4.Controls.Add(Me.TextBox63)
        Me.TabPage4.Controls.Add(Me.TextBox64)
        Me.TabPage4.Controls.Add(Me.TextBox65)
        Me.TabPage4.Controls.Add(Me.TextBox66)
        Me.TabPage4.Controls.Add(Me.TextBox67)
        Me.TabPage4.Controls.Add(Me.TextBox68)
        Me.TabPage4.Controls.Add(Me.TextBox69)
        Me.TabPage4.Controls.Add(Me.TextBox70)
        Me.TabPage4.Controls.Add(Me.TextBox71)
        Me.TabPage4.Controls.Add(Me.TextBox72)
        Me.TabPage4.Controls.Add(Me.TextBox73)
        Me.TabPage4.Controls.Add(Me.TextBox74)
        Me.TabPage4.Controls.Add(Me.TextBox75)
        Me.TabPage4.Controls.Add(Me.TextBox76)
        Me.TabPage4.Controls.Add(Me.TextBox77)
        Me.TabPage4.Controls.Add(Me.TextBox78)
        Me.TabPage4.Controls.Add(Me.TextBox79)
        Me.TabPage4.Controls.Add(Me.TextBox80)
        Me.TabPage4.Controls.Add(Me.TextBox81)
        Me.TabPage4.Controls.Add(Me.TextBox82)
        Me.TabPage4.Controls.Add(Me.TextBox83)
        Me.TabPage4.Controls.Add(Me.TextBox84)
        Me.TabPage4.Controls.Add(Me.TextBox85)
        Me.TabPage4.Controls.Add(Me.TextBox86)
        Me.TabPage4.Controls.Add(Me.TextBox87)
        Me.TabPage4.Controls.Add(Me.TextBox88)
        Me.TabPage4.Controls.Add(Me.TextBox89)
        Me.TabPage4.Controls.Add(Me.TextBox90)
        Me.TabPage4.Controls.Add(Me.TextBox91)
        Me.TabPage4.Controls.Add(Me.TextBox92)
        Me.TabPage4.Controls.Add(Me.TextBox93)
        Me.TabPage4.Controls.Add(Me.TextBox94)
        Me.TabPage4.Controls.Add(Me.TextBox95)
        Me.TabPage4.Controls.Add(Me.TextBox96)
        Me.TabPage4.Controls.Add(Me.TextBox97)
        Me.TabPage4.Controls.Add(Me.TextBox98)
        Me.TabPage4.Controls.Add(Me.TextBox99)
        Me.TabPage4.Controls.Add(Me.TextBox100)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(615, 359)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Słowa liczb 0-99"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(615, 359)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Wskazówki"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.Label38)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(615, 359)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Przykład"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.Label11.Location = New System.Drawing.Point(10, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(595, 260)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Na górze ekranu przesuwa się ciąg liczb (strzałki w lewo i w prawo). Zapamiętaj ich kolejność, pomagając sobie słowami przypisanymi liczbom. Po kliknięciu ""Start testu"" wskazuj liczby po kolei na kafelkach poniżej (klawisze 0-9, strzałki w górę i w dół zmieniają dziesiątki). Za każdą dobrą odpowiedź dostajesz 3 punkty, za złą tracisz 1." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Słowa dla liczb 0-99 wpiszesz na karcie ""Słowa liczb 0-99"" i zapiszesz przyciskiem ""Zrozumiałem""."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(60, 300)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(120, 13)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Pomoc do ćwiczenia"
        '
        'PictureBox12
        '
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.Location = New System.Drawing.Point(10, 285)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox12.TabIndex = 2
        Me.PictureBox12.TabStop = False
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Date
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(615, 359)
        Me.Chart1.TabIndex = 0
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart2.Location = New System.Drawing.Point(0, 0)
        Me.Chart2.Name = "Chart2"
        Series2.ChartArea = "ChartArea1"
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Date
        Series2.Name = "Series1"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(615, 359)
        Me.Chart2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(45, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 201
        Me.Label1.Text = "+0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(101, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 202
        Me.Label2.Text = "+1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(157, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 15)
        Me.Label3.TabIndex = 203
        Me.Label3.Text = "+2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(213, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 15)
        Me.Label4.TabIndex = 204
        Me.Label4.Text = "+3"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(269, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 15)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "+4"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(325, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 15)
        Me.Label6.TabIndex = 206
        Me.Label6.Text = "+5"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(381, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 15)
        Me.Label7.TabIndex = 207
        Me.Label7.Text = "+6"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(437, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 15)
        Me.Label8.TabIndex = 208
        Me.Label8.Text = "+7"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(493, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 15)
        Me.Label9.TabIndex = 209
        Me.Label9.Text = "+8"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(549, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 15)
        Me.Label10.TabIndex = 210
        Me.Label10.Text = "+9"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 220
        Me.Label12.Text = "0"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(3, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 20)
        Me.Label13.TabIndex = 221
        Me.Label13.Text = "10"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(3, 91)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 20)
        Me.Label14.TabIndex = 222
        Me.Label14.Text = "20"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 124)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 223
        Me.Label15.Text = "30"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(3, 157)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 20)
        Me.Label16.TabIndex = 224
        Me.Label16.Text = "40"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(3, 190)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 20)
        Me.Label17.TabIndex = 225
        Me.Label17.Text = "50"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(3, 223)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 20)
        Me.Label18.TabIndex = 226
        Me.Label18.Text = "60"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(3, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 20)
        Me.Label19.TabIndex = 227
        Me.Label19.Text = "70"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 289)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 20)
        Me.Label20.TabIndex = 228
        Me.Label20.Text = "80"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(3, 322)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 20)
        Me.Label21.TabIndex = 229
        Me.Label21.Text = "90"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Location = New System.Drawing.Point(45, 25)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(54, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(101, 25)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(54, 20)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Location = New System.Drawing.Point(157, 25)
        Me.TextBox3.MaxLength = 50
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(54, 20)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox4
        '
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.Location = New System.Drawing.Point(213, 25)
        Me.TextBox4.MaxLength = 50
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(54, 20)
        Me.TextBox4.TabIndex = 3
        '
        'TextBox5
        '
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Location = New System.Drawing.Point(269, 25)
        Me.TextBox5.MaxLength = 50
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(54, 20)
        Me.TextBox5.TabIndex = 4
        '
        'TextBox6
        '
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.Location = New System.Drawing.Point(325, 25)
        Me.TextBox6.MaxLength = 50
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(54, 20)
        Me.TextBox6.TabIndex = 5
        '
        'TextBox7
        '
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.Location = New System.Drawing.Point(381, 25)
        Me.TextBox7.MaxLength = 50
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(54, 20)
        Me.TextBox7.TabIndex = 6
        '
        'TextBox8
        '
        Me.TextBox8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox8.Location = New System.Drawing.Point(437, 25)
        Me.TextBox8.MaxLength = 50
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(54, 20)
        Me.TextBox8.TabIndex = 7
        '
        'TextBox9
        '
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.Location = New System.Drawing.Point(493, 25)
        Me.TextBox9.MaxLength = 50
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(54, 20)
        Me.TextBox9.TabIndex = 8
        '
        'TextBox10
        '
        Me.TextBox10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox10.Location = New System.Drawing.Point(549, 25)
        Me.TextBox10.MaxLength = 50
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(54, 20)
        Me.TextBox10.TabIndex = 9
        '
        'TextBox20
        '
        Me.TextBox20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox20.Location = New System.Drawing.Point(45, 58)
        Me.TextBox20.MaxLength = 50
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(54, 20)
        Me.TextBox20.TabIndex = 10
        '
        'TextBox19
        '
        Me.TextBox19.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox19.Location = New System.Drawing.Point(101, 58)
        Me.TextBox19.MaxLength = 50
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(54, 20)
        Me.TextBox19.TabIndex = 11
        '
        'TextBox18
        '
        Me.TextBox18.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox18.Location = New System.Drawing.Point(157, 58)
        Me.TextBox18.MaxLength = 50
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(54, 20)
        Me.TextBox18.TabIndex = 12
        '
        'TextBox17
        '
        Me.TextBox17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox17.Location = New System.Drawing.Point(213, 58)
        Me.TextBox17.MaxLength = 50
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(54, 20)
        Me.TextBox17.TabIndex = 13
        '
        'TextBox16
        '
        Me.TextBox16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox16.Location = New System.Drawing.Point(269, 58)
        Me.TextBox16.MaxLength = 50
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(54, 20)
        Me.TextBox16.TabIndex = 14
        '
        'TextBox15
        '
        Me.TextBox15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox15.Location = New System.Drawing.Point(325, 58)
        Me.TextBox15.MaxLength = 50
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(54, 20)
        Me.TextBox15.TabIndex = 15
        '
        'TextBox14
        '
        Me.TextBox14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox14.Location = New System.Drawing.Point(381, 58)
        Me.TextBox14.MaxLength = 50
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(54, 20)
        Me.TextBox14.TabIndex = 16
        '
        'TextBox13
        '
        Me.TextBox13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox13.Location = New System.Drawing.Point(437, 58)
        Me.TextBox13.MaxLength = 50
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(54, 20)
        Me.TextBox13.TabIndex = 17
        '
        'TextBox12
        '
        Me.TextBox12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox12.Location = New System.Drawing.Point(493, 58)
        Me.TextBox12.MaxLength = 50
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(54, 20)
        Me.TextBox12.TabIndex = 18
        '
        'TextBox11
        '
        Me.TextBox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox11.Location = New System.Drawing.Point(549, 58)
        Me.TextBox11.MaxLength = 50
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(54, 20)
        Me.TextBox11.TabIndex = 19
        '
        'TextBox30
        '
        Me.TextBox30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox30.Location = New System.Drawing.Point(45, 91)
        Me.TextBox30.MaxLength = 50
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(54, 20)
        Me.TextBox30.TabIndex = 20
        '
        'TextBox29
        '
        Me.TextBox29.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox29.Location = New System.Drawing.Point(101, 91)
        Me.TextBox29.MaxLength = 50
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(54, 20)
        Me.TextBox29.TabIndex = 21
        '
        'TextBox28
        '
        Me.TextBox28.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox28.Location = New System.Drawing.Point(157, 91)
        Me.TextBox28.MaxLength = 50
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(54, 20)
        Me.TextBox28.TabIndex = 22
        '
        'TextBox27
        '
        Me.TextBox27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox27.Location = New System.Drawing.Point(213, 91)
        Me.TextBox27.MaxLength = 50
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(54, 20)
        Me.TextBox27.TabIndex = 23
        '
        'TextBox26
        '
        Me.TextBox26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox26.Location = New System.Drawing.Point(269, 91)
        Me.TextBox26.MaxLength = 50
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(54, 20)
        Me.TextBox26.TabIndex = 24
        '
        'TextBox25
        '
        Me.TextBox25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox25.Location = New System.Drawing.Point(325, 91)
        Me.TextBox25.MaxLength = 50
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(54, 20)
        Me.TextBox25.TabIndex = 25
        '
        'TextBox24
        '
        Me.TextBox24.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox24.Location = New System.Drawing.Point(381, 91)
        Me.TextBox24.MaxLength = 50
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(54, 20)
        Me.TextBox24.TabIndex = 26
        '
        'TextBox23
        '
        Me.TextBox23.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox23.Location = New System.Drawing.Point(437, 91)
        Me.TextBox23.MaxLength = 50
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(54, 20)
        Me.TextBox23.TabIndex = 27
        '
        'TextBox22
        '
        Me.TextBox22.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox22.Location = New System.Drawing.Point(493, 91)
        Me.TextBox22.MaxLength = 50
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(54, 20)
        Me.TextBox22.TabIndex = 28
        '
        'TextBox21
        '
        Me.TextBox21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox21.Location = New System.Drawing.Point(549, 91)
        Me.TextBox21.MaxLength = 50
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(54, 20)
        Me.TextBox21.TabIndex = 29
        '
        'TextBox40
        '
        Me.TextBox40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox40.Location = New System.Drawing.Point(45, 124)
        Me.TextBox40.MaxLength = 50
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(54, 20)
        Me.TextBox40.TabIndex = 30
        '
        'TextBox39
        '
        Me.TextBox39.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox39.Location = New System.Drawing.Point(101, 124)
        Me.TextBox39.MaxLength = 50
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(54, 20)
        Me.TextBox39.TabIndex = 31
        '
        'TextBox38
        '
        Me.TextBox38.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox38.Location = New System.Drawing.Point(157, 124)
        Me.TextBox38.MaxLength = 50
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(54, 20)
        Me.TextBox38.TabIndex = 32
        '
        'TextBox37
        '
        Me.TextBox37.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox37.Location = New System.Drawing.Point(213, 124)
        Me.TextBox37.MaxLength = 50
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(54, 20)
        Me.TextBox37.TabIndex = 33
        '
        'TextBox36
        '
        Me.TextBox36.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox36.Location = New System.Drawing.Point(269, 124)
        Me.TextBox36.MaxLength = 50
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(54, 20)
        Me.TextBox36.TabIndex = 34
        '
        'TextBox35
        '
        Me.TextBox35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox35.Location = New System.Drawing.Point(325, 124)
        Me.TextBox35.MaxLength = 50
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(54, 20)
        Me.TextBox35.TabIndex = 35
        '
        'TextBox34
        '
        Me.TextBox34.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox34.Location = New System.Drawing.Point(381, 124)
        Me.TextBox34.MaxLength = 50
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(54, 20)
        Me.TextBox34.TabIndex = 36
        '
        'TextBox33
        '
        Me.TextBox33.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox33.Location = New System.Drawing.Point(437, 124)
        Me.TextBox33.MaxLength = 50
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(54, 20)
        Me.TextBox33.TabIndex = 37
        '
        'TextBox32
        '
        Me.TextBox32.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox32.Location = New System.Drawing.Point(493, 124)
        Me.TextBox32.MaxLength = 50
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(54, 20)
        Me.TextBox32.TabIndex = 38
        '
        'TextBox31
        '
        Me.TextBox31.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox31.Location = New System.Drawing.Point(549, 124)
        Me.TextBox31.MaxLength = 50
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(54, 20)
        Me.TextBox31.TabIndex = 39
        '
        'TextBox50
        '
        Me.TextBox50.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox50.Location = New System.Drawing.Point(45, 157)
        Me.TextBox50.MaxLength = 50
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(54, 20)
        Me.TextBox50.TabIndex = 40
        '
        'TextBox49
        '
        Me.TextBox49.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox49.Location = New System.Drawing.Point(101, 157)
        Me.TextBox49.MaxLength = 50
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(54, 20)
        Me.TextBox49.TabIndex = 41
        '
        'TextBox48
        '
        Me.TextBox48.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox48.Location = New System.Drawing.Point(157, 157)
        Me.TextBox48.MaxLength = 50
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(54, 20)
        Me.TextBox48.TabIndex = 42
        '
        'TextBox47
        '
        Me.TextBox47.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox47.Location = New System.Drawing.Point(213, 157)
        Me.TextBox47.MaxLength = 50
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(54, 20)
        Me.TextBox47.TabIndex = 43
        '
        'TextBox46
        '
        Me.TextBox46.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox46.Location = New System.Drawing.Point(269, 157)
        Me.TextBox46.MaxLength = 50
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(54, 20)
        Me.TextBox46.TabIndex = 44
        '
        'TextBox45
        '
        Me.TextBox45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox45.Location = New System.Drawing.Point(325, 157)
        Me.TextBox45.MaxLength = 50
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(54, 20)
        Me.TextBox45.TabIndex = 45
        '
        'TextBox44
        '
        Me.TextBox44.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox44.Location = New System.Drawing.Point(381, 157)
        Me.TextBox44.MaxLength = 50
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(54, 20)
        Me.TextBox44.TabIndex = 46
        '
        'TextBox43
        '
        Me.TextBox43.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox43.Location = New System.Drawing.Point(437, 157)
        Me.TextBox43.MaxLength = 50
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(54, 20)
        Me.TextBox43.TabIndex = 47
        '
        'TextBox42
        '
        Me.TextBox42.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox42.Location = New System.Drawing.Point(493, 157)
        Me.TextBox42.MaxLength = 50
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(54, 20)
        Me.TextBox42.TabIndex = 48
        '
        'TextBox41
        '
        Me.TextBox41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox41.Location = New System.Drawing.Point(549, 157)
        Me.TextBox41.MaxLength = 50
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(54, 20)
        Me.TextBox41.TabIndex = 49
        '
        'TextBox60
        '
        Me.TextBox60.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox60.Location = New System.Drawing.Point(45, 190)
        Me.TextBox60.MaxLength = 50
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(54, 20)
        Me.TextBox60.TabIndex = 50
        '
        'TextBox59
        '
        Me.TextBox59.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox59.Location = New System.Drawing.Point(101, 190)
        Me.TextBox59.MaxLength = 50
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(54, 20)
        Me.TextBox59.TabIndex = 51
        '
        'TextBox58
        '
        Me.TextBox58.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox58.Location = New System.Drawing.Point(157, 190)
        Me.TextBox58.MaxLength = 50
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(54, 20)
        Me.TextBox58.TabIndex = 52
        '
        'TextBox57
        '
        Me.TextBox57.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox57.Location = New System.Drawing.Point(213, 190)
        Me.TextBox57.MaxLength = 50
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(54, 20)
        Me.TextBox57.TabIndex = 53
        '
        'TextBox56
        '
        Me.TextBox56.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox56.Location = New System.Drawing.Point(269, 190)
        Me.TextBox56.MaxLength = 50
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(54, 20)
        Me.TextBox56.TabIndex = 54
        '
        'TextBox55
        '
        Me.TextBox55.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox55.Location = New System.Drawing.Point(325, 190)
        Me.TextBox55.MaxLength = 50
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(54, 20)
        Me.TextBox55.TabIndex = 55
        '
        'TextBox54
        '
        Me.TextBox54.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox54.Location = New System.Drawing.Point(381, 190)
        Me.TextBox54.MaxLength = 50
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(54, 20)
        Me.TextBox54.TabIndex = 56
        '
        'TextBox53
        '
        Me.TextBox53.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox53.Location = New System.Drawing.Point(437, 190)
        Me.TextBox53.MaxLength = 50
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(54, 20)
        Me.TextBox53.TabIndex = 57
        '
        'TextBox52
        '
        Me.TextBox52.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox52.Location = New System.Drawing.Point(493, 190)
        Me.TextBox52.MaxLength = 50
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(54, 20)
        Me.TextBox52.TabIndex = 58
        '
        'TextBox51
        '
        Me.TextBox51.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox51.Location = New System.Drawing.Point(549, 190)
        Me.TextBox51.MaxLength = 50
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(54, 20)
        Me.TextBox51.TabIndex = 59
        '
        'TextBox70
        '
        Me.TextBox70.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox70.Location = New System.Drawing.Point(45, 223)
        Me.TextBox70.MaxLength = 50
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(54, 20)
        Me.TextBox70.TabIndex = 60
        '
        'TextBox69
        '
        Me.TextBox69.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox69.Location = New System.Drawing.Point(101, 223)
        Me.TextBox69.MaxLength = 50
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(54, 20)
        Me.TextBox69.TabIndex = 61
        '
        'TextBox68
        '
        Me.TextBox68.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox68.Location = New System.Drawing.Point(157, 223)
        Me.TextBox68.MaxLength = 50
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(54, 20)
        Me.TextBox68.TabIndex = 62
        '
        'TextBox67
        '
        Me.TextBox67.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox67.Location = New System.Drawing.Point(213, 223)
        Me.TextBox67.MaxLength = 50
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(54, 20)
        Me.TextBox67.TabIndex = 63
        '
        'TextBox66
        '
        Me.TextBox66.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox66.Location = New System.Drawing.Point(269, 223)
        Me.TextBox66.MaxLength = 50
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(54, 20)
        Me.TextBox66.TabIndex = 64
        '
        'TextBox65
        '
        Me.TextBox65.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox65.Location = New System.Drawing.Point(325, 223)
        Me.TextBox65.MaxLength = 50
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(54, 20)
        Me.TextBox65.TabIndex = 65
        '
        'TextBox64
        '
        Me.TextBox64.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox64.Location = New System.Drawing.Point(381, 223)
        Me.TextBox64.MaxLength = 50
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(54, 20)
        Me.TextBox64.TabIndex = 66
        '
        'TextBox63
        '
        Me.TextBox63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox63.Location = New System.Drawing.Point(437, 223)
        Me.TextBox63.MaxLength = 50
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(54, 20)
        Me.TextBox63.TabIndex = 67
        '
        'TextBox62
        '
        Me.TextBox62.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox62.Location = New System.Drawing.Point(493, 223)
        Me.TextBox62.MaxLength = 50
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(54, 20)
        Me.TextBox62.TabIndex = 68
        '
        'TextBox61
        '
        Me.TextBox61.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox61.Location = New System.Drawing.Point(549, 223)
        Me.TextBox61.MaxLength = 50
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(54, 20)
        Me.TextBox61.TabIndex = 69
        '
        'TextBox80
        '
        Me.TextBox80.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox80.Location = New System.Drawing.Point(45, 256)
        Me.TextBox80.MaxLength = 50
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(54, 20)
        Me.TextBox80.TabIndex = 70
        '
        'TextBox79
        '
        Me.TextBox79.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox79.Location = New System.Drawing.Point(101, 256)
        Me.TextBox79.MaxLength = 50
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(54, 20)
        Me.TextBox79.TabIndex = 71
        '
        'TextBox78
        '
        Me.TextBox78.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox78.Location = New System.Drawing.Point(157, 256)
        Me.TextBox78.MaxLength = 50
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(54, 20)
        Me.TextBox78.TabIndex = 72
        '
        'TextBox77
        '
        Me.TextBox77.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox77.Location = New System.Drawing.Point(213, 256)
        Me.TextBox77.MaxLength = 50
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(54, 20)
        Me.TextBox77.TabIndex = 73
        '
        'TextBox76
        '
        Me.TextBox76.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox76.Location = New System.Drawing.Point(269, 256)
        Me.TextBox76.MaxLength = 50
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(54, 20)
        Me.TextBox76.TabIndex = 74
        '
        'TextBox75
        '
        Me.TextBox75.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox75.Location = New System.Drawing.Point(325, 256)
        Me.TextBox75.MaxLength = 50
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(54, 20)
        Me.TextBox75.TabIndex = 75
        '
        'TextBox74
        '
        Me.TextBox74.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox74.Location = New System.Drawing.Point(381, 256)
        Me.TextBox74.MaxLength = 50
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(54, 20)
        Me.TextBox74.TabIndex = 76
        '
        'TextBox73
        '
        Me.TextBox73.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox73.Location = New System.Drawing.Point(437, 256)
        Me.TextBox73.MaxLength = 50
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(54, 20)
        Me.TextBox73.TabIndex = 77
        '
        'TextBox72
        '
        Me.TextBox72.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox72.Location = New System.Drawing.Point(493, 256)
        Me.TextBox72.MaxLength = 50
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(54, 20)
        Me.TextBox72.TabIndex = 78
        '
        'TextBox71
        '
        Me.TextBox71.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox71.Location = New System.Drawing.Point(549, 256)
        Me.TextBox71.MaxLength = 50
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(54, 20)
        Me.TextBox71.TabIndex = 79
        '
        'TextBox90
        '
        Me.TextBox90.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox90.Location = New System.Drawing.Point(45, 289)
        Me.TextBox90.MaxLength = 50
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(54, 20)
        Me.TextBox90.TabIndex = 80
        '
        'TextBox89
        '
        Me.TextBox89.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox89.Location = New System.Drawing.Point(101, 289)
        Me.TextBox89.MaxLength = 50
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(54, 20)
        Me.TextBox89.TabIndex = 81
        '
        'TextBox88
        '
        Me.TextBox88.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox88.Location = New System.Drawing.Point(157, 289)
        Me.TextBox88.MaxLength = 50
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(54, 20)
        Me.TextBox88.TabIndex = 82
        '
        'TextBox87
        '
        Me.TextBox87.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox87.Location = New System.Drawing.Point(213, 289)
        Me.TextBox87.MaxLength = 50
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(54, 20)
        Me.TextBox87.TabIndex = 83
        '
        'TextBox86
        '
        Me.TextBox86.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox86.Location = New System.Drawing.Point(269, 289)
        Me.TextBox86.MaxLength = 50
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(54, 20)
        Me.TextBox86.TabIndex = 84
        '
        'TextBox85
        '
        Me.TextBox85.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox85.Location = New System.Drawing.Point(325, 289)
        Me.TextBox85.MaxLength = 50
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(54, 20)
        Me.TextBox85.TabIndex = 85
        '
        'TextBox84
        '
        Me.TextBox84.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox84.Location = New System.Drawing.Point(381, 289)
        Me.TextBox84.MaxLength = 50
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(54, 20)
        Me.TextBox84.TabIndex = 86
        '
        'TextBox83
        '
        Me.TextBox83.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox83.Location = New System.Drawing.Point(437, 289)
        Me.TextBox83.MaxLength = 50
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(54, 20)
        Me.TextBox83.TabIndex = 87
        '
        'TextBox82
        '
        Me.TextBox82.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox82.Location = New System.Drawing.Point(493, 289)
        Me.TextBox82.MaxLength = 50
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(54, 20)
        Me.TextBox82.TabIndex = 88
        '
        'TextBox81
        '
        Me.TextBox81.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox81.Location = New System.Drawing.Point(549, 289)
        Me.TextBox81.MaxLength = 50
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(54, 20)
        Me.TextBox81.TabIndex = 89
        '
        'TextBox100
        '
        Me.TextBox100.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox100.Location = New System.Drawing.Point(45, 322)
        Me.TextBox100.MaxLength = 50
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(54, 20)
        Me.TextBox100.TabIndex = 90
        '
        'TextBox99
        '
        Me.TextBox99.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox99.Location = New System.Drawing.Point(101, 322)
        Me.TextBox99.MaxLength = 50
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(54, 20)
        Me.TextBox99.TabIndex = 91
        '
        'TextBox98
        '
        Me.TextBox98.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox98.Location = New System.Drawing.Point(157, 322)
        Me.TextBox98.MaxLength = 50
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(54, 20)
        Me.TextBox98.TabIndex = 92
        '
        'TextBox97
        '
        Me.TextBox97.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox97.Location = New System.Drawing.Point(213, 322)
        Me.TextBox97.MaxLength = 50
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(54, 20)
        Me.TextBox97.TabIndex = 93
        '
        'TextBox96
        '
        Me.TextBox96.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox96.Location = New System.Drawing.Point(269, 322)
        Me.TextBox96.MaxLength = 50
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(54, 20)
        Me.TextBox96.TabIndex = 94
        '
        'TextBox95
        '
        Me.TextBox95.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox95.Location = New System.Drawing.Point(325, 322)
        Me.TextBox95.MaxLength = 50
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(54, 20)
        Me.TextBox95.TabIndex = 95
        '
        'TextBox94
        '
        Me.TextBox94.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox94.Location = New System.Drawing.Point(381, 322)
        Me.TextBox94.MaxLength = 50
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(54, 20)
        Me.TextBox94.TabIndex = 96
        '
        'TextBox93
        '
        Me.TextBox93.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox93.Location = New System.Drawing.Point(437, 322)
        Me.TextBox93.MaxLength = 50
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(54, 20)
        Me.TextBox93.TabIndex = 97
        '
        'TextBox92
        '
        Me.TextBox92.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox92.Location = New System.Drawing.Point(493, 322)
        Me.TextBox92.MaxLength = 50
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(54, 20)
        Me.TextBox92.TabIndex = 98
        '
        'TextBox91
        '
        Me.TextBox91.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox91.Location = New System.Drawing.Point(549, 322)
        Me.TextBox91.MaxLength = 50
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(54, 20)
        Me.TextBox91.TabIndex = 99
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 22
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 23
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 70)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 24
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 25
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 130)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 26
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 27
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 190)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 28
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 220)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 29
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 250)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 30
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 280)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 31
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 32
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 33
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 70)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 34
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 100)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 35
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 130)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 36
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 160)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 37
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 190)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 38
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 220)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 39
        Me.Label22.Text = "Słowo ma się łatwo kojarzyć z liczbą, np. przez głoski odpowiadające cyfrom."
        Me.Label23.Text = "Dwucyfrowa liczba to dwie głoski: pierwsza dla dziesiątek, druga dla jedności."
        Me.Label24.Text = "Wybierz rzeczowniki, które łatwo sobie wyobrazić."
        Me.Label25.Text = "Każda liczba powinna mieć inne słowo."
        Me.Label26.Text = "Puste pole zostaje puste: ta liczba nie ma wtedy podpowiedzi."
        Me.Label27.Text = "Słowa zapisują się po kliknięciu Zrozumiałem."
        Me.Label28.Text = "Podczas ćwiczenia słowo liczby widać pod ciągiem liczb."
        Me.Label29.Text = "Łącz kolejne słowa w krótką historię."
        Me.Label30.Text = "Im bardziej obrazowa historia, tym łatwiej ją zapamiętać."
        Me.Label31.Text = "Zacznij od niższego poziomu i podnoś go stopniowo."
        Me.Label32.Text = "Przykład: 1 = T, 2 = N, 3 = M, 4 = R, 5 = L,"
        Me.Label33.Text = "6 = J, 7 = K, 8 = F, 9 = P, 0 = S."
        Me.Label34.Text = "10 = T + S, np. TaS."
        Me.Label35.Text = "Samogłoski dodajesz dowolnie, bo nie mają wartości."
        Me.Label36.Text = "12 = T + N, np. TeN."
        Me.Label37.Text = "Słowa wpisuj w karcie Słowa liczb 0-99."
        Me.Label38.Text = "Każde słowo jest zapisywane wielkimi literami."
        Me.Label39.Text = "Powodzenia!"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(243, 395)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Zrozumiałem"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Info_Zapamietywanie_Liczb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 428)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Info_Zapamietywanie_Liczb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zapamiętywanie liczb"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Level chart: one point per stored result, with the date on X and the level reached on Y,
    ''' drawn like the points chart in generujWykres.
    ''' </summary>
    Private Sub generujWykres2()
        ' With no stored dates the chart is left as it was, old points included.
        If zapamietywanie_liczb_Daty.Count > 0 Then
            Chart2.Series(0).ChartType = SeriesChartType.Line
            Chart2.Series(0).Points.Clear()
            Chart2.Series(0).Name = "yt"
            Chart2.Series(0).BorderWidth = 2
            Chart2.Series(0).IsValueShownAsLabel = True
            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            ' The X axis begins at midnight of the first listed date, given as an OLE Automation
            ' day number.
            Chart2.ChartAreas(0).AxisX.Minimum = zapamietywanie_liczb_Daty(0).Date.ToOADate()
            Chart2.Series(0).MarkerStyle = MarkerStyle.Circle
            ' Points go in from the last index down, so dates d0, d1, d2 are added as d2, d1, d0.
            For i As Integer = zapamietywanie_liczb_Daty.Count - 1 To 0 Step -1
                Chart2.Series(0).Points.AddXY(zapamietywanie_liczb_Daty(i), zapamietywanie_liczb_poziomy(i))
            Next
        End If
    End Sub
End Class
