Imports System.IO

''' <summary>
''' Holds every loaded shape, picks a random subset for a round and works out two positions per
''' picked shape: a fixed target spot and a stacked draggable spot.
''' </summary>
Public Class Generuje_listy_obrazkow

    ''' <summary>
    ''' figury, dragingList, OffsetXX/OffsetYY and the two Rectangle lists are parallel, so index i
    ''' refers to the same shape in each.
    ''' </summary>
    Public figury As New List(Of Bitmap)()
    Public figura_transp As New List(Of Boolean)()

    Public figgeoLocation As New List(Of Rectangle)()

    Public figgeoLocation_nieruchome As New List(Of Rectangle)()

    Public dragingList As New List(Of Boolean)()
    Public OffsetXX As New List(Of Integer)()
    Public OffsetYY As New List(Of Integer)()
#Region "inicjalizacje"
    Public OffsetXX_n As New List(Of Integer)()
    Public OffsetYY_n As New List(Of Integer)()
#End Region

#Region "inicjalizacje"
    Private RandomNum As New Random
#End Region
    Public figurycalosc As New List(Of Bitmap)()

#Region "Generator obrazkow całosc"
    Public Sub generatorCalosci()


        figurycalosc.Clear()

        Dim biezacaSciezka As String = ""


        Dim DirTekstury As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\figury_geo")
        Dim Pliki As FileInfo() = DirTekstury.GetFiles("*.*")


        Dim plik As FileInfo

        ' Scale factor for the pictures, rounded to two decimals; for example, a landscape form
        ' 1024 wide gives 1024 / 1280 = 0.8.
        Dim przestawOster As Double = 1


        If Forma_podstawowa.Width > Forma_podstawowa.Height Then
            If Forma_podstawowa.Width < 1279 Then
                przestawOster = Math.Round(Forma_podstawowa.Width / 1280, 2)
            Else
                przestawOster = 1
            End If
        Else
            If Forma_podstawowa.Height < 1023 Then
                MsgBox(Forma_podstawowa.Width.ToString)

                przestawOster = Math.Round(Forma_podstawowa.Height / 1024, 2)
            Else
                przestawOster = 1

            End If
        End If

        For Each plik In Pliki

            ' The comparison is case-sensitive, so files ending in .JPG or .BMP are not loaded.
            If plik.Extension = ".jpg" Or plik.Extension = ".bmp" Then

                Dim Bitmapa As Bitmap
                Using obraz = System.Drawing.Image.FromFile(plik.FullName)
                    Bitmapa = New Bitmap(obraz, CInt(obraz.Width * przestawOster), CInt(obraz.Height * przestawOster))
                End Using
                figurycalosc.Add(Bitmapa)

                ' White becomes transparent so the shape shows over the squared background.
                figurycalosc(figurycalosc.Count - 1).MakeTransparent(Color.White)



            End If


        Next

    End Sub
#End Region

    Public Sub generatorwysWietlenia(szer As Integer, wys As Integer, ByVal poziomTr As Integer)

        Dim figuraIndex As Integer

        figury.Clear()

        dragingList.Clear()

        'tutaj dodalem
        figgeoLocation.Clear()
        figgeoLocation_nieruchome.Clear()
        OffsetXX.Clear()
        OffsetYY.Clear()
        OffsetXX_n.Clear()
        OffsetYY_n.Clear()
        Dim OffsetXX_temp As New List(Of Integer)()
        Dim OffsetYY_temp As New List(Of Integer)()
        ' Marks shapes already picked, so a round never holds the same shape twice.
        Dim indeksy As New List(Of Boolean)
        For i = 0 To figurycalosc.Count - 1
            indeksy.Add(False)
        Next

        For i = 0 To poziomTr - 1
            ' The upper bound of Next is exclusive, so indices run 0 to Count - 1, and poziomTr
            ' must not exceed Count or the While below never finds a free shape.
            figuraIndex = RandomNum.Next(0, figurycalosc.Count)
            While True

                If indeksy(figuraIndex) = False Then
                    indeksy(figuraIndex) = True
                    figury.Add(figurycalosc(figuraIndex))
                    dragingList.Add(False)
                    Exit While
                Else
                    figuraIndex = RandomNum.Next(0, figurycalosc.Count)


                End If
            End While

        Next


        ' Seeds one target spot before the loop, so every later spot is tested against at least
        ' one entry. Bounds here use the largest picked shape; bounds below use the size of the
        ' last picked shape, figuraIndex.
        Dim najwSzer As Integer = 0
        Dim najwWys As Integer = 0
        For Each f In figury
            najwSzer = Math.Max(najwSzer, f.Width)
            najwWys = Math.Max(najwWys, f.Height)
        Next
        OffsetXX_n.Add(RandomNum.Next(0, (szer - najwSzer)))
        OffsetYY_n.Add(RandomNum.Next(0, (wys - najwWys)))
        OffsetXX.Add(10)
        OffsetYY.Add(10)
        Dim promien_x As Integer
        Dim promien_y As Integer
#Region "pozycja figur "
        Dim usuniete As Integer = 0


        For i = 0 To poziomTr - 1

            Dim zmienna As Integer = 0
            ' Gives 1, 2 or 3.
            Dim kierunek_index As Integer = RandomNum.Next(1, 4)
            Dim lista_z_jedna_true As New List(Of Boolean)
            For j = 0 To 3
                lista_z_jedna_true.Add(False)
            Next
            While True

                Dim zmienna1 As Integer = 0
                ' After 1000 rejected tries, each further try moves to the next region (1 to 2 to
                ' 3 to 1). After 4000, the shape is dropped from the round.
                If zmienna > 1000 Then
                    If zmienna < 4000 Then
                        If kierunek_index = 0 Then
                            kierunek_index = 1
                        ElseIf kierunek_index = 1 Then
                            kierunek_index = 2
                        ElseIf kierunek_index = 2 Then
                            kierunek_index = 3
                        ElseIf kierunek_index = 3 Then
                            kierunek_index = 1


                        End If

                    Else
                        ' usuniete counts earlier drops, so i - usuniete is this shape's current
                        ' index in figury. Every dragingList entry is False, so removing the last
                        ' one is equivalent.
                        figury.RemoveAt(i - usuniete)
                        dragingList.RemoveAt(dragingList.Count - 1)

                        usuniete += 1
                        Exit While

                    End If

                End If

                If kierunek_index = 0 Then
                    ' Next(Next(a, b)) returns a value from 0 up to a random bound in [a, b), so
                    ' results lean toward 0 and can fall before a. Next throws if its upper bound
                    ' is below its lower bound.
                    promien_x = RandomNum.Next(RandomNum.Next(0, (szer / 2 - figurycalosc(figuraIndex).Width)))
                    promien_y = RandomNum.Next(RandomNum.Next(0, (wys / 2 - figurycalosc(figuraIndex).Height)))
                    lista_z_jedna_true(0) = True
                ElseIf kierunek_index = 1 Then
                    promien_x = RandomNum.Next(RandomNum.Next((szer - szer / 2), szer - figurycalosc(figuraIndex).Width / 3))
                    promien_y = RandomNum.Next(RandomNum.Next((wys - wys / 2), wys - figurycalosc(figuraIndex).Height / 3))
                    lista_z_jedna_true(1) = True
                ElseIf kierunek_index = 2 Then
                    promien_x = RandomNum.Next(RandomNum.Next((szer - szer / 2), szer - figurycalosc(figuraIndex).Width / 3))
                    promien_y = RandomNum.Next(RandomNum.Next(0, (wys - figurycalosc(figuraIndex).Height / 3)))
                    lista_z_jedna_true(2) = True
                ElseIf kierunek_index = 3 Then
                    promien_x = RandomNum.Next(RandomNum.Next(0, szer - figurycalosc(figuraIndex).Width / 3))
                    promien_y = RandomNum.Next(RandomNum.Next((wys - wys / 2), wys - figurycalosc(figuraIndex).Height / 3))
                    lista_z_jedna_true(3) = True
                End If

                ' A spot is kept only if, against every earlier spot, it is at least 25 px away on
                ' x and also at least 25 px away on y. The first failure ends the scan and counts
                ' as one try.
                For j = 0 To OffsetXX_n.Count - 1
                    If promien_x >= OffsetXX_n(j) + 25 Or promien_x <= OffsetXX_n(j) - 25 Then
                        If promien_y >= OffsetYY_n(j) + 25 Or promien_y <= OffsetYY_n(j) - 25 Then
                            zmienna1 += 1
                        Else
                            zmienna += 1
                            Exit For
                        End If

                    Else
                        zmienna += 1
                        Exit For


                    End If
                Next

                ' Every earlier spot passed the distance test.
                If zmienna1 >= OffsetXX_n.Count Then
                    OffsetXX_n.Add(promien_x)
                    OffsetYY_n.Add(promien_y)
                    ' Draggable copies step 2 px right and down per loop index: i = 0 gives 12, i
                    ' = 1 gives 14.
                    OffsetXX.Add(10 + 2 * (i + 1))
                    OffsetYY.Add(10 + 2 * (i + 1))
                    kierunek_index = 0
                    Exit While
                End If
            End While


        Next
        Call wyswietl()
        Call wyswietl_nieruchomy()
#End Region

    End Sub

    ''' <summary>
    ''' Appends without clearing, so it relies on generatorwysWietlenia having cleared
    ''' figgeoLocation first.
    ''' </summary>
    Public Sub wyswietl()

        For i = 0 To figury.Count - 1
            figgeoLocation.Add(New Rectangle(OffsetXX(i), OffsetYY(i), figury(i).Width, figury(i).Height))
        Next

    End Sub

    Public Sub wyswietl_nieruchomy()

        For i = 0 To figury.Count - 1
            ' OffsetXX_n holds the seed plus one spot per kept shape, so it always has one entry
            ' more than figury.
            figgeoLocation_nieruchome.Add(New Rectangle(OffsetXX_n(i), OffsetYY_n(i), figury(i).Width, figury(i).Height))
        Next

    End Sub


    Public Const PI As Double = System.Math.PI
    Public Const PI_2 As Double = System.Math.PI / 2
    Public Const PI_4 As Double = System.Math.PI / 4
    Public Const PI_8 As Double = System.Math.PI / 8
    Public Const PI_16 As Double = System.Math.PI / 16
    Public Const TWO_PI As Double = System.Math.PI * 2
    Public Const THREE_PI_2 As Double = System.Math.PI * 3 / 2

    Public Const E As Double = 2.71828182845905
    Public Const LN10 As Double = 2.302585092994046
    Public Const LN2 As Double = 0.6931471805599453
    Public Const LOG10E As Double = 0.4342944819032518
    Public Const LOG2E As Double = 1.4426950408889634
    Public Const SQRT1_2 As Double = 0.7071067811865476
    Public Const SQRT2 As Double = 1.4142135623730951

    Public Const DEG_TO_RAD As Double = PI / 180
    Public Const RAD_TO_DEG As Double = 180 / PI

#Region "Vectors"

    '   Binary Unsigned Constants
    Public Const B_16 As Integer = 65536
    ''' <summary>
    ''' 2^31, 2^32, 2^48 and 2^53. 2^53 is the largest range in which a Double holds every integer
    ''' exactly.
    ''' </summary>
    Public Const B_31 As Long = 2147483648
    Public Const B_32 As Long = 4294967296
    Public Const B_48 As Long = 281474976710656

    Public Const B_53 As Long = 9007199254740992

    ' The max value of a Long (ie. 0x7FFFFFFFFFFFFFFF) multiplied by two gives two less
    ' than max value of ulong(ie unsigned 0xFFFFFFFFFFFFFFFF).  Add one and you have an overflow
    ' The hard part of translating this to vb.net is that multiplying constants in vb treats
    ' them as a long.  To make it a ulong, you need to wrap the long constant in a CULng
    Public Const B_64_m1 As ULong = 9223372036854775807 * CULng(2) + 1
    ''' <summary>
    ''' 2^63 does not fit in a Long literal, so it is parsed as a ULong at run time.
    ''' </summary>
    Public Shared ReadOnly B_63 As ULong = CULng("9223372036854775808")


    Public Const ONE_THIRD As Double = 1 / 3
    Public Const TWO_THIRDS As Double = 2 / 3
    Public Const ONE_SIXTH As Double = 1 / 6
    Public Const COS_PI_3 As Double = 0.5
    Public Const SIN_2PI_3 As Double = 0.8660254037844386
    ''' <summary>
    ''' Cubic Bézier control distance for a quarter circle, 4/3·(√2 − 1).
    ''' </summary>
    Public Const CIRCLE_ALPHA As Double = 0.5522847498307935

#End Region

    Public Const ONN As Boolean = True
    Public Const OFF As Boolean = False

#Region " Tolerances"


    Public Const SHORT_EPSILON As Double = 0.1
    Public Const PERC_EPSILON As Double = 0.001
    Public Const EPSILON As Double = 0.0001
    Public Const LONG_EPSILON As Double = 1.0E-08

    '   A method to compensate for machine double imprecision
    '
    '   This solution is to get the factor (usually a 2) by which when a double underflows
    '   that close to zero double will increment by one on the next addition.  Sometimes
    '   this factor is 2, but not in this case
    Public Shared Function ComputeMachineEpsilon() As Double

        ' 4/3 is not exact in binary, so 3·(4/3 − 1) misses 1 by one rounding step: 2^-52 for IEEE
        ' doubles.
        Dim term1 As Double = 1.3333333333333333

        Dim term2 As Double = term1 - 1.0
        Dim term3 As Double = term2 + term2 + term2

        Return Math.Abs(1.0 - term3)


    End Function

#End Region

#Region "Maths"

    '   Compute the largest of one or more doubles
    Public Shared Function Largest(ByVal ParamArray args As Double()) As Double

        ' An empty list returns NaN rather than throwing. A NaN after the first argument never
        ' wins a comparison.
        If args.Length < 1 Then Return Double.NaN

        Dim ret As Double = args(0)

        For i As Integer = 1 To UBound(args)
            If args(i) > ret Then ret = args(i)
        Next

        Return ret

    End Function

    '   Compute the smallest of one or more doubles
    Public Shared Function Smallest(ByVal ParamArray args As Double()) As Double

        If args.Length < 1 Then Return Double.NaN

        Dim ret As Double = args(0)

        For i As Integer = 1 To UBound(args)
            If args(i) < ret Then ret = args(i)
        Next

        Return ret

    End Function

#End Region

#Region " Boolean"

    '   Test if a value lies between two other values
    '   Optional min param gets value zero if only one param passed
    '   min param lets you enter a select range for value
    Public Shared Function InRange(ByVal value As Double, ByVal max As Double, Optional ByVal min As Double = 0.0) As Boolean

        ' Both ends are inclusive. If min > max, the result is always False.
        Return value >= min AndAlso value <= max

    End Function

#End Region

End Class
