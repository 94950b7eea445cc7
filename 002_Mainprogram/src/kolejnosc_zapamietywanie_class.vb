Imports System.Drawing.Drawing2D
Imports System.Math
Imports Microsoft.VisualBasic

Public Class kolejnosc_zapamietywanie_class

    Dim randomNum As New Random
    Private listaX As New List(Of Integer)
    Private listaY As New List(Of Integer)
    Public listaPC As New List(Of Panel)
    Public listaPC_TrueFalse As New List(Of Boolean)
    Public numerki_PC As New List(Of Integer)


    Public ListaLabeli As New List(Of Label)

    Public punkty As Double

    Private LabelPunktow As Label
    Private zliczadlo As Integer = 0
    Private slabo As Integer = 0
    Public Sub generatorKwadratow(ByRef _panel As Panel, ByVal ilosckosci As Integer, ByRef _LabelPunktow As Label)

        listaX.Clear()
        listaY.Clear()
        LabelPunktow = _LabelPunktow
        _panel.Controls.Clear()
        listaPC.Clear()
        ListaLabeli.Clear()
        numerki_PC.Clear()
        listaPC_TrueFalse.Clear()
        ' Random.Next needs the upper bound at or above 30, so the panel must be at least 140 wide
        ' and high. The 76 px square then ends at most 35 px from the far edge.
        Dim tempX As Integer = randomNum.Next(30, _panel.Width - 110)
        Dim tempY As Integer = randomNum.Next(30, _panel.Height - 110)
        ' The first square is always placed without a collision test.
        listaX.Add(tempX)
        listaY.Add(tempY)

        For i As Integer = 0 To ilosckosci - 2
            Dim kolizjaX As Integer = 0

            Do
                tempX = randomNum.Next(30, _panel.Width - 110)
                tempY = randomNum.Next(30, _panel.Height - 110)
                Dim stopka As Integer = 0
                ' Each square gets 1000 rejected attempts in total. After that the square is
                ' dropped, so the board can hold fewer than ilosckosci squares.
                If kolizjaX = 1000 Then Exit Do
                For x As Integer = 0 To listaX.Count - 1

                    ' A candidate is rejected as soon as it collides with any placed square.
                    ' stopka counts the squares it clears, so it is accepted only when it clears
                    ' all of them.
                    If Not (listaX(x) - 75 <= tempX And listaX(x) + 75 >= tempX) Then
                        stopka += 1
                    ElseIf Not InRange(tempY, listaY(x) + 75, listaY(x) - 75) Then
                        stopka += 1
                    Else
                        kolizjaX += 1 : Exit For
                    End If
                Next
                If stopka >= listaX.Count Then
                    listaX.Add(tempX)
                    listaY.Add(tempY)
                    Exit Do
                End If

            Loop

        Next

        For o As Integer = 0 To listaX.Count - 1
            Dim nowekwadraty As New Panel
            With nowekwadraty
                .Size = New Size(76, 76)
                .BackColor = Color.White
                .Location = New Point(listaX(o), listaY(o))
            End With
            listaPC.Add(nowekwadraty)

            _panel.Controls.Add(nowekwadraty)

            listaPC_TrueFalse.Add(False)

        Next

        Dim tempint As Integer = 0

        ' Random indices are drawn until every square has a label, so this runs once per square.
        ' ListaLabeli and numerki_PC follow the draw order, not the square index.
        While tempint <= listaPC.Count - 1
            Dim indeksik As Integer = randomNum.Next(0, listaPC.Count)
            If Not listaPC_TrueFalse(indeksik) Then
                listaPC_TrueFalse(indeksik) = True
                numerki_PC.Add(indeksik)
                Dim nowylabel As New Label
                With nowylabel
                    ' The label shows its square's index plus one, so the click order follows
                    ' placement order, which is already random on screen.
                    .Text = (indeksik + 1).ToString
                    .Dock = DockStyle.Fill
                    .Font = New Font("Arial", 26)
                    .TextAlign = ContentAlignment.MiddleCenter
                    .Cursor = Cursors.Hand


                End With
                AddHandler nowylabel.Click, AddressOf Label_click
                ListaLabeli.Add(nowylabel)
                listaPC(indeksik).Controls.Add(nowylabel)
                tempint += 1
            End If
        End While


        zliczadlo = 0
    End Sub

    Public Sub schowaj()
        For x As Integer = 0 To ListaLabeli.Count - 1

            ' White text on the white square hides the number but keeps the label clickable.
            ListaLabeli(x).ForeColor = Color.White


        Next
    End Sub

    Public Sub Label_click(ByVal sender As Object, e As EventArgs)

        ' A click is correct only when its number is exactly one past the count of correct clicks
        ' so far.
        If CDbl(DirectCast(sender, Label).Text) = zliczadlo + 1 Then
            DirectCast(sender, Label).BackColor = Color.LightGreen
            ' A disabled label raises no Click, so a solved square cannot score twice.
            DirectCast(sender, Label).Enabled = False
            DirectCast(sender, Label).ForeColor = Color.Black

            zliczadlo += 1
            ' Each correct click is worth the square count over 35. For example, 7 squares give
            ' 0.2 per click and 1.4 per round. The label shows the floored total, so fractions
            ' carry into later rounds.
            punkty += ListaLabeli.Count / 35
            LabelPunktow.Text = Math.Floor(punkty).ToString

            ' Squares marked wrong are hidden again once the next correct click is made.
            For i As Integer = 0 To ListaLabeli.Count - 1
                If ListaLabeli(i).BackColor = Color.Tomato Then

                    ListaLabeli(i).BackColor = Color.White
                    ListaLabeli(i).ForeColor = Color.White
                End If
            Next

            ' slabo is reset only here. Wrong clicks from an unfinished round carry into the next
            ' one.
            If zliczadlo >= ListaLabeli.Count Then
                ' Three or more wrong clicks in the round report True to the training window.
                If slabo >= 3 Then
                    checker(True) : slabo = 0

                Else
                    checker(False) : slabo = 0
                End If

            End If

        Else


            slabo += 1
            ' Each wrong click moves Panel8 one pixel left on both forms and pins it to the top
            ' edge.
            kolejnosc_zapamietywanie.Panel8.Location = New Point(kolejnosc_zapamietywanie.Panel8.Location.X - 1, 0)
            losowe_treningi.TechnikiPamieciowe_KolejnoscElementow.Panel8.Location = New Point(losowe_treningi.TechnikiPamieciowe_KolejnoscElementow.Panel8.Location.X - 1, 0)

            ' Text and background share one colour, so the number stays unreadable while marked
            ' wrong.
            DirectCast(sender, Label).BackColor = Color.Tomato
            DirectCast(sender, Label).ForeColor = Color.Tomato


        End If

    End Sub

    Private Sub checker(ByVal Que As Boolean)

        ' If both windows are open, only kolejnosc_zapamietywanie is told.
        If Application.OpenForms.OfType(Of kolejnosc_zapamietywanie).Any Then
            kolejnosc_zapamietywanie.refresh_me(Que)
        ElseIf Application.OpenForms.OfType(Of losowe_treningi).Any Then
            losowe_treningi.TechnikiPamieciowe_KolejnoscElementow.refresh_me(Que)
        End If
    End Sub

    Public Shared Function ComputeMachineEpsilon() As Double

        ' 4/3 has no exact binary form, so three times (4/3 - 1) misses 1 by one unit of rounding.
        ' For Double that is about 2.22e-16.
        Dim a As Double = 4 / 3
        Dim eps As Double = a - 1
        Dim check As Double = eps + eps + eps
        Return Math.Abs(1 - check)

    End Function
    Public Shared Function Largest(ByVal ParamArray args() As Double) As Double

        ' No arguments give NaN instead of an error.
        If args.Length < 1 Then Return Double.NaN

        Dim result As Double = args(0)
        For i As Integer = 1 To UBound(args)
            ' A NaN after the first argument never wins, because every comparison with NaN is
            ' false.
            If args(i) > result Then result = args(i)
        Next
        Return result

    End Function


    Public Shared Function Smallest(ByVal ParamArray args() As Double) As Double

        If args.Length < 1 Then Return Double.NaN

        Dim result As Double = args(0)
        For i As Integer = 1 To UBound(args)
            If args(i) < result Then result = args(i)
        Next
        Return result

    End Function

    ''' <summary>
    ''' max comes before min, and min defaults to 0. Both ends count as inside.
    ''' </summary>
    Public Shared Function InRange(ByVal value As Double, ByVal max As Double, Optional ByVal min As Double = 0) As Boolean

        Return value >= min AndAlso value <= max

    End Function


    Public Const PI As Double = 3.141592653589793     ' The value of PI, used for degrees and radians.
    Public Const PI_2 As Double = PI / 2              ' Pi divided by 2, this is 90 degrees in radians.
    Public Const PI_4 As Double = PI / 4              ' Pi divided by 4, this is 45 degrees in radians.
    Public Const PI_8 As Double = PI / 8              ' Pi divided by 8, this is 22.5 degrees in radians.
    Public Const PI_16 As Double = PI / 16            ' Pi divided by 16, this is 11.25 degrees in radians.
    Public Const TWO_PI As Double = 2 * PI            ' Pi multiplied by 2, this is 360 degrees in radians.
    Public Const THREE_PI_2 As Double = 3 * PI / 2    ' Pi multiplied by 3, then divided by 2, this is 270 degrees in radians. This is equivalent to -90 degrees, or -PI/2.

    Public Const E As Double = 2.71828182845905                      ' This is the value of 'E', Euler's number, it is the natural logarithmic base.
    Public Const LN10 As Double = 2.302585092994046                  ' This is the natural logarithm of 10. It allows to calculate a base 10 logarithm using the natural logarithmic function.
    Public Const LN2 As Double = 0.6931471805599453                  ' This is the natural logarithm of 2. It allows to calculate a base 2 logarithm using the natural logarithmic function.
    Public Const LOG10E As Double = 0.4342944819032518               ' This is the decimal logarithm of e. This is also 1 divided by LN10. It allows to calculate natural logarithmic using a base 10 logarithm function.
    Public Const LOG2E As Double = 1.4426950408889634                ' This is the binary logarithm of e. This is also 1 divided by LN2. It allows to calculate a natural logarithm using a base 2 logarithmic function.
    Public Const SQRT1_2 As Double = 0.7071067811865476              ' This is the square root of 1/2, also equivalent to 1 divided by sqrt2.
    Public Const SQRT2 As Double = 1.4142135623730951                ' This is the square root of 2.

    Public Const DEG_TO_RAD As Double = 0.017453292519943295         ' This is a constant used to transform degrees to radians or gradians. The constant is PI/180.
    Public Const RAD_TO_DEG As Double = 57.295779513082323           ' This is a constant used to transform radians or gradians to degrees. The constant is 180/PI, and 200/PI for gradians.

    Public Const B_16 As Integer = 65536                             ' Equals 2^16. Useful to break a 64bit word and reconstruct a 64bit word.
    Public Const B_31 As Long = 2147483648                           ' Equals 2^31. Limit of 32bit signed numbers.
    Public Const B_32 As Long = 4294967296                           ' Equals 2^32, the lowest integer that can't be represented by 32bit integers.
    Public Const B_48 As Long = 281474976710656                      ' Equals 2^48.
    Public Const B_53 As Long = 9007199254740992                     ' Equals 2^53, the lowest integer that can't be represented by 64bit precision.
    Public Shared ReadOnly B_63 As ULong = CULng("9223372036854775808")      ' Equals 2^63, used in some formulas for 64bit integers.
    Public Const B_64_m1 As ULong = &HFFFFFFFFFFFFFFFFUL             ' Equals 2^64 - 1. This is the highest unsigned integer in 64bit single word.

    Public Const ONE_THIRD As Double = 1 / 3                         ' Equals 1/3.
    Public Const TWO_THIRDS As Double = 2 / 3                        ' Equals 2/3.
    Public Const ONE_SIXTH As Double = 1 / 6                         ' Equals 1/6.
    Public Const COS_PI_3 As Double = 0.86602540378443864676372317   ' Equals Sin(PI/3) or 1/2*Sqrt(3), the height of a unitary equilateral triangle.
    Public Const SIN_2PI_3 As Double = COS_PI_3
    Public Const CIRCLE_ALPHA As Double = 0.5522847498307935         ' Equals 4*(Sqrt(2) - 1)/3, useful to approximate a circle using 4 bezier curves.

    Public Const ONN As Boolean = True                               ' Used to simplify rendering options activation.
    Public Const OFF As Boolean = False                              ' Used to simplify rendering options deactivation.

    Public Const SHORT_EPSILON = 0.1                                 ' Spatial unit on screens. Also used to check Double values in the spatial field (coordinates).
    Public Const PERC_EPSILON = 0.001                                ' Percentual unit. Also used to check Single values (general purpose, example alpha channel).
    Public Const EPSILON = 0.0001                                    ' Also used to check Double values in the rotational field. Also used to check Single values in the more sensible tasks.
    Public Const LONG_EPSILON = 0.00000001                           ' Higher precision. Used to check Double values in some specific tasks.

End Class
