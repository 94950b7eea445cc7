Public Class Kosci_sumowaniewpamieci_class

    Private zasoby As New Zasoby
    Private randomNum As New Random
    Private listaX As New List(Of Integer)
    Private listaY As New List(Of Integer)
    Public listaPC As New List(Of PictureBox)
    Public suma As Integer

    Public Sub generujKostki()
        zasoby.GenerujKostki()
    End Sub


    ''' <summary>
    ''' Each call replaces the previous throw: old pictures are removed from the panel and suma
    ''' starts again at zero.
    ''' </summary>
    Public Sub rzucKoscmi(ByRef _panel As Panel, ilosckosci As Integer)

        listaX.Clear()
        listaY.Clear()
        _panel.Controls.Clear()
        suma = 0
        listaPC.Clear()

        ' Random.Next needs Width - 110 >= 30, so the panel must be at least 140 pixels wide and
        ' high. The 76-pixel picture then ends at least 35 pixels short of the right and bottom
        ' edges.
        Dim _x As Integer = randomNum.Next(30, _panel.Width - 110)
        Dim _y As Integer = randomNum.Next(30, _panel.Height - 110)

        listaX.Add(_x)
        listaY.Add(_y)

        ' The first die is always placed, even when ilosckosci is zero or less. This loop adds up
        ' to ilosckosci - 1 more.
        For i2 As Integer = 0 To ilosckosci - 2
            Dim boolekint As Integer = 0
            Do
                _x = randomNum.Next(30, _panel.Width - 110)
                _y = randomNum.Next(30, _panel.Height - 110)
                Dim boolefalse As Integer = 0

                ' After 1000 rejected positions the die is dropped, so fewer dice than requested
                ' may appear and be summed.
                If boolekint = 1000 Then
                    Exit Do
                End If

                For n As Integer = 0 To listaX.Count - 1

                    ' A candidate that would overlap a placed 76-pixel die (closer than 76 pixels both
                    ' across and up) is rejected.
                    If Not (listaX(n) - 75 <= _x And listaX(n) + 75 >= _x) Then
                        boolefalse += 1
                    ElseIf Not InRange(_y, listaY(n) + 75, listaY(n) - 75) Then
                        boolefalse += 1
                    Else
                        boolekint += 1
                        Exit For
                    End If
                Next
                ' boolefalse reaches listaX.Count only when the candidate passed every placed die.
                If Not boolefalse < listaX.Count Then
                    listaX.Add(_x)
                    listaY.Add(_y)
                    Exit Do
                End If
            Loop
        Next

        For i As Integer = 0 To listaX.Count - 1
            Dim pb As New PictureBox
            With pb
                .Size = New Size(76, 76)
                .BackColor = Color.Transparent
                .Location = New Point(listaX(i), listaY(i))
                ' tmpr indexes both lists, so listaWartosciKosci must match listakostek entry by
                ' entry. listakostek must not be empty.
                Dim tmpr As Integer = randomNum.Next(0, zasoby.listakostek.Count)
                .Image = zasoby.listakostek.Item(tmpr)
                .SizeMode = PictureBoxSizeMode.StretchImage
                suma += zasoby.listaWartosciKosci(tmpr)
            End With
            listaPC.Add(pb)
            _panel.Controls.Add(pb)
        Next


    End Sub

#Region "Classic"
    ''' <summary>
    ''' This program computes the machine precision of the algorithm that it uses.
    ''' In this instance that will be Visual Basic's Double data type conforming
    ''' to IEEE Standard 754.
    ''' </summary>
    Public Shared Function ComputeMachineEpsilon() As Double
        ' 4/3 is not exact in binary, so three times its fractional part misses 1 by one unit in
        ' the last place, 2^-52 (about 2.22E-16).
        Dim fourThirds As Double = 4.0R / 3.0R
        Dim tmp = fourThirds - 1.0R
        Dim eps = tmp + tmp + tmp
        Return Math.Abs(1.0R - eps)
    End Function
    ''' <summary>
    ''' Accepts a list of doubles as arguments and returns the largest value 
    ''' contained therein.
    ''' </summary>
    ''' <param name="args">target list</param>
    ''' <returns>largest number as double</returns>
    Public Shared Function Largest(ByVal ParamArray args() As Double) As Double
        If args.Length < 1 Then
            ' An empty list gives NaN rather than a number.
            Return Double.NaN
        End If
        Dim inc As Double = args(0)
        For i As Integer = 1 To UBound(args)
            If args(i) > inc Then inc = args(i)
        Next
        Return inc
    End Function
    ''' <summary>
    ''' The complement to Largest() this function returns the smallest value 
    ''' contained within the supplied list of double arguments.
    ''' </summary>
    ''' <param name="args">target list</param>
    ''' <returns>smallest number as double</returns>
    Public Shared Function Smallest(ByVal ParamArray args() As Double) As Double
        If args.Length < 1 Then
            Return Double.NaN
        End If
        Dim inc As Double = args(0)
        For i As Integer = 1 To UBound(args)
            If args(i) < inc Then inc = args(i)
        Next
        Return inc
    End Function



    ''' <summary>
    ''' Inclusive range check.
    ''' </summary>
    ''' <param name="value">candidate number</param>
    ''' <param name="max">top of range</param>
    ''' <param name="min">bottom of range (optional)</param>
    ''' <returns>True if passing, False otherwise</returns>
    Public Shared Function InRange(ByVal value As Double, ByVal max As Double,
                                   Optional ByVal min As Double = 0.0R) As Boolean
        Return If(value >= min AndAlso value <= max, True, False)
    End Function


    Public Const PI As Double = 3.141592653589793
    Public Const PI_2 As Double = PI / 2.0
    Public Const PI_4 As Double = PI / 4.0
    Public Const PI_8 As Double = PI / 8.0
    Public Const PI_16 As Double = PI / 16.0
    Public Const TWO_PI As Double = PI * 2.0
    Public Const THREE_PI_2 As Double = TWO_PI - PI_2

    ' Natural logarithm base
    Public Const E As Double = 2.71828182845905
    Public Const LN10 As Double = 2.302585092994046
    Public Const LN2 As Double = 0.6931471805599453
    Public Const LOG10E As Double = 0.4342944819032518
    Public Const LOG2E As Double = 1.4426950408889634
    Public Const SQRT1_2 As Double = 0.7071067811865476
    Public Const SQRT2 As Double = 1.4142135623730951
    Public Const DEG_TO_RAD As Double = 0.017453292519943295
    Public Const RAD_TO_DEG As Double = 57.29577951308232

    Public Const B_16 As Integer = 1 << 16
    Public Const B_31 As Long = 1L << 31
    Public Const B_32 As Long = 1L << 32
    Public Const B_48 As Long = 1L << 48
    Public Const B_53 As Long = 1L << 53
    ''' <summary>
    ''' 2^63 is beyond Long, so it is parsed into a ULong at run time.
    ''' </summary>
    Public Shared ReadOnly B_63 As ULong = CULng("9223372036854775808")
    Public Const B_64_m1 As ULong = 18446744073709551615UL

    Public Const ONE_THIRD As Double = 0.3333333333333333
    Public Const TWO_THIRDS As Double = 0.6666666666666666
    Public Const ONE_SIXTH As Double = 0.16666666666666666
    Public Const COS_PI_3 As Double = 0.8660254037844386
    Public Const SIN_2PI_3 As Double = COS_PI_3

    ' Avoid continually computing circle distortion
    Public Const CIRCLE_ALPHA As Double = 0.5522847498307935
    Public Const ONN As Boolean = True
    Public Const OFF As Boolean = False

    Public Const SHORT_EPSILON As Double = 0.1
    Public Const PERC_EPSILON As Double = 0.001
    Public Const EPSILON As Double = 0.0001
    Public Const LONG_EPSILON As Double = 0.00000001


#End Region
End Class
