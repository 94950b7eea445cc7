' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono ships that assembly with its
' members unimplemented). It keeps the chart's data with only the types and members the program uses
' and paints a plain chart: each series' points as a line, columns or points, axes with their
' minimum, maximum and interval, the values as labels where IsValueShownAsLabel is set, and the
' series' names on the right where the chart has a legend.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' This stub has only these three chart types, numbered as in the library, and OnPaint draws
    ''' only them; the library's other types do not exist here.
    ''' </summary>
    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Column = 10
    End Enum

    Public Enum MarkerStyle
        None = 0
        Square = 1
        Circle = 2
    End Enum

    Public Enum ChartValueType
        Auto = 0
        [Double] = 1
        Int32 = 4
        [String] = 8
        DateTime = 9
        [Date] = 10
    End Enum

    Public Enum StartFromZero
        Auto = 0
        Yes = 1
        No = 2
    End Enum

    ''' <summary>A collection whose items can also be found by their Name.</summary>
    Public Class NamedCollection(Of T As {Class, INamed, New})
        Inherits Collection(Of T)
        Friend Owner As Chart

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                ' A name that no item has makes First throw InvalidOperationException here, where
                ' the library's name indexer throws ArgumentException.
                Return Me.First(Function(x) x.Name = name)
            End Get
        End Property

        ''' <summary>
        ''' The library throws ArgumentException when an element with that name is already in the
        ''' collection; this stub adds the duplicate, and the name indexer then finds only the
        ''' first.
        ''' </summary>
        Public Overloads Function Add(ByVal name As String) As T
            Dim item As New T
            item.Name = name
            Add(item)
            Return item
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Interface INamed
        Property Name As String
    End Interface

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single = 100
        Public Property Height As Single = 100
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Gray
        Public Property Enabled As Boolean = True
    End Class

    Public Class TickMark
        Public Property LineColor As Color = Color.Black
        Public Property Enabled As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color = Color.Black
        Public Property Angle As Integer
        Public Property Format As String = ""
        Public Property Enabled As Boolean = True
    End Class

    Public Class AxisScaleBreakStyle
        Public Property Spacing As Double
        Public Property CollapsibleSpaceThreshold As Integer
        Public Property StartFromZero As StartFromZero
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property LineColor As Color = Color.Black
        Public Property Title As String = ""
        Public Property IsStartedFromZero As Boolean = True
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark With {.Enabled = False}
        Public ReadOnly Property LabelStyle As New LabelStyle
        ''' <summary>
        ''' OnPaint never reads an axis Title, the minor grid, tick marks, scale breaks,
        ''' LabelStyle.Angle or the secondary axes; the library draws and applies all of these.
        ''' </summary>
        Public ReadOnly Property ScaleBreakStyle As New AxisScaleBreakStyle
    End Class

    Public Class ChartArea
        Implements INamed
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public Property Name As String = "" Implements INamed.Name
        Public Property BackColor As Color = Color.Transparent
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Legend
        Implements INamed
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public Property Name As String = "" Implements INamed.Name
        Public Property Enabled As Boolean = True
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Title
        Implements INamed
        Public Property Name As String = "" Implements INamed.Name
        Public Property Text As String = ""
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly seria As Series

        Friend Sub New(ByVal seria As Series)
            Me.seria = seria
        End Sub

        ''' <summary>Adds a point; dates are kept as OLE dates, text as the point's label at its index (a category, in the order added).</summary>
        Public Function AddXY(ByVal xValue As Object, ByVal yValue As Object) As Integer
            Dim p As New DataPoint With {.YValues = {Convert.ToDouble(yValue)}}
            If TypeOf xValue Is Date Then
                p.XValue = CDate(xValue).ToOADate()
                If seria.XValueType = ChartValueType.Auto Then seria.XValueType = ChartValueType.DateTime
            ElseIf TypeOf xValue Is String Then
                p.XValue = Count + 1
                p.AxisLabel = xValue
            Else
                p.XValue = Convert.ToDouble(xValue)
            End If
            Add(p)
            Return Count - 1
        End Function

        Public Function AddY(ByVal yValue As Object) As Integer
            Return AddXY(Count + 1, yValue)
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            If seria.Owner IsNot Nothing Then seria.Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If seria.Owner IsNot Nothing Then seria.Owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Implements INamed
        Friend Owner As Chart

        Public Sub New()
            _Points = New DataPointCollection(Me)
        End Sub
        Public Sub New(ByVal name As String)
            Me.New()
            Me.Name = name
        End Sub
        Public Property Name As String = "" Implements INamed.Name
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        ''' <summary>Unset, a series takes the colour of its place in the chart.</summary>
        Public Property Color As Color
            Get
                ' An unset colour reads back at once as a palette colour here; in the library it
                ' stays Color.Empty until the chart applies its palette, when painting or through
                ' ApplyPaletteColors.
                If Not kolor.IsEmpty Then Return kolor
                Return Paleta(If(Owner Is Nothing, 0, Math.Max(0, Owner.Series.IndexOf(Me))) Mod Paleta.Length)
            End Get
            Set(ByVal value As Color)
                kolor = value
            End Set
        End Property
        Private kolor As Color = Color.Empty
        Private Shared ReadOnly Paleta As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Crimson, Color.MediumPurple, Color.SaddleBrown}
        Public Property BorderWidth As Integer = 1
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property IsValueShownAsLabel As Boolean
        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public ReadOnly Property Points As DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>The chart control: holds areas, series, legends and titles and paints them.</summary>
    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea) With {.Owner = Me}
        Public ReadOnly Property Series As New SeriesCollection With {.Owner = Me}
        Public ReadOnly Property Legends As New NamedCollection(Of Legend) With {.Owner = Me}
        ''' <summary>
        ''' OnPaint never draws Titles, although the library draws each title's Text on the chart.
        ''' </summary>
        Public ReadOnly Property Titles As New NamedCollection(Of Title) With {.Owner = Me}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Shared Function Zakres(ByVal os As Axis, ByVal wartosci As IEnumerable(Of Double), ByVal odZera As Boolean) As Double()
            Dim lo As Double = If(wartosci.Any, wartosci.Min, 0)
            Dim hi As Double = If(wartosci.Any, wartosci.Max, 1)
            If odZera AndAlso os.IsStartedFromZero AndAlso lo > 0 Then lo = 0
            If Not Double.IsNaN(os.Minimum) Then lo = os.Minimum
            If Not Double.IsNaN(os.Maximum) Then hi = os.Maximum
            If hi <= lo Then hi = lo + 1
            Return {lo, hi}
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim legenda = If(Legends.Any(Function(l) l.Enabled), Series.Select(Function(s) g.MeasureString(s.Name, Font).Width + 24).DefaultIfEmpty(0).Max(), 0)
            For i = 0 To If(legenda > 0, Series.Count - 1, -1)
                g.FillRectangle(New SolidBrush(Series(i).Color), Width - legenda + 4, 14 + i * 18, 10, 10)
                g.DrawString(Series(i).Name, Font, New SolidBrush(Legends.First(Function(l) l.Enabled).ForeColor), Width - legenda + 18, 12 + i * 18)
            Next
            For Each obszar In ChartAreas
                Dim serie = Series.Where(Function(s) s.ChartArea = "" OrElse s.ChartArea = obszar.Name OrElse ChartAreas.Count = 1).ToList()
                Dim ramka As New RectangleF(0, 0, Width - legenda, Height)
                If Not obszar.Position.Auto Then
                    ramka = New RectangleF(ramka.Width * obszar.Position.X / 100, Height * obszar.Position.Y / 100, ramka.Width * obszar.Position.Width / 100, Height * obszar.Position.Height / 100)
                End If
                Dim rect As New RectangleF(ramka.X + 40, ramka.Y + 10, ramka.Width - 50, ramka.Height - 50)
                If rect.Width < 10 OrElse rect.Height < 10 Then Continue For
                If obszar.BackColor.A > 0 Then g.FillRectangle(New SolidBrush(obszar.BackColor), rect)
                Dim punkty = serie.SelectMany(Function(s) s.Points)
                Dim zx = Zakres(obszar.AxisX, punkty.Select(Function(p) p.XValue), False)
                Dim zy = Zakres(obszar.AxisY, punkty.Select(Function(p) p.YValues(0)), True)
                Dim px = Function(wx As Double) CSng(rect.Left + (wx - zx(0)) / (zx(1) - zx(0)) * rect.Width)
                Dim py = Function(wy As Double) CSng(rect.Bottom - (wy - zy(0)) / (zy(1) - zy(0)) * rect.Height)
                Dim daty = serie.Any(Function(s) s.XValueType = ChartValueType.Date OrElse s.XValueType = ChartValueType.DateTime)

                ' grid, axes and their labels, one mark a step of the interval (or a fifth of the range)
                Dim krokY = If(obszar.AxisY.Interval > 0, obszar.AxisY.Interval, (zy(1) - zy(0)) / 5)
                Dim y = zy(0)
                Do While y <= zy(1) + krokY / 1000
                    If obszar.AxisY.MajorGrid.Enabled Then g.DrawLine(New Pen(obszar.AxisY.MajorGrid.LineColor), rect.Left, py(y), rect.Right, py(y))
                    If obszar.AxisY.LabelStyle.Enabled Then g.DrawString(Math.Round(y, 2).ToString(), Font, New SolidBrush(obszar.AxisY.LabelStyle.ForeColor), ramka.X, py(y) - 7)
                    y += krokY
                Loop
                Dim krokX = If(obszar.AxisX.Interval > 0, obszar.AxisX.Interval, If(daty, Math.Max(1, Math.Ceiling((zx(1) - zx(0)) / 5)), If(punkty.Any(Function(p) p.AxisLabel <> ""), 1, (zx(1) - zx(0)) / 5)))
                Dim x = zx(0)
                Do While x <= zx(1) + krokX / 1000
                    If obszar.AxisX.MajorGrid.Enabled Then g.DrawLine(New Pen(obszar.AxisX.MajorGrid.LineColor), px(x), rect.Top, px(x), rect.Bottom)
                    ' Date labels here always use the fixed dd.MM pattern, whatever
                    ' LabelStyle.Format holds; the library formats axis labels with that property.
                    Dim etykieta = If(daty, Date.FromOADate(x).ToString("dd.MM"), Math.Round(x, 2).ToString())
                    Dim nazwany = punkty.FirstOrDefault(Function(p) p.XValue = x AndAlso p.AxisLabel <> "")
                    If nazwany IsNot Nothing Then etykieta = nazwany.AxisLabel
                    If obszar.AxisX.LabelStyle.Enabled Then g.DrawString(etykieta, Font, New SolidBrush(obszar.AxisX.LabelStyle.ForeColor), px(x) - 12, rect.Bottom + 4)
                    x += krokX
                Loop
                g.DrawLine(New Pen(obszar.AxisX.LineColor), rect.Left, rect.Bottom, rect.Right, rect.Bottom)
                g.DrawLine(New Pen(obszar.AxisY.LineColor), rect.Left, rect.Top, rect.Left, rect.Bottom)

                For Each s In serie
                    Dim pkt = s.Points.Select(Function(p) New PointF(px(p.XValue), py(p.YValues(0)))).ToArray()
                    Dim pioro As New Pen(s.Color, Math.Max(1, s.BorderWidth))
                    Select Case s.ChartType
                        Case SeriesChartType.Line
                            If pkt.Length > 1 Then g.DrawLines(pioro, pkt)
                        Case SeriesChartType.Column
                            Dim szer = Math.Max(3, rect.Width / Math.Max(1, pkt.Length) / 2)
                            For Each p In pkt
                                g.FillRectangle(New SolidBrush(s.Color), p.X - szer / 2, p.Y, szer, Math.Max(0, py(Math.Max(zy(0), 0)) - p.Y))
                            Next
                    End Select
                    If s.MarkerStyle <> MarkerStyle.None OrElse s.ChartType = SeriesChartType.Point Then
                        For Each p In pkt
                            g.FillEllipse(New SolidBrush(s.Color), CSng(p.X - s.MarkerSize / 2), CSng(p.Y - s.MarkerSize / 2), CSng(s.MarkerSize), CSng(s.MarkerSize))
                        Next
                    End If
                    If s.IsValueShownAsLabel Then
                        For i = 0 To pkt.Length - 1
                            g.DrawString(s.Points(i).YValues(0).ToString(), Font, New SolidBrush(ForeColor), pkt(i).X - 6, pkt(i).Y - 16)
                        Next
                    End If
                Next
            Next
        End Sub
    End Class
End Namespace
