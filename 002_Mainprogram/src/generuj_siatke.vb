''' <summary>
''' Draws a pale blue grid into a new bitmap the size of the PictureBox, with 1 px lines every 20 px
''' and thicker lines at the quarter and half positions. It then puts the bitmap into the PictureBox
''' in place of the old image.
''' </summary>
Public Class generuj_siatke
    Private listaKwadratow(,) As Rectangle
    Public Sub DrawInPicture(pc As PictureBox)

        Try


            '_________________________________________________________________________________________________________________________________________________________
            'Stala ustawiona linia siatki co 20 px
            '_________________________________________________________________________________________________________________________________________________________


            Dim bitMap As New Bitmap(pc.Width, pc.Height)
            Dim g As Graphics = Graphics.FromImage(bitMap)  ' creates Graphics tool that will draw into the Bitmap object

            Dim blackPen As New Pen(Color.FromArgb(191, 218, 229), 1)
            Dim blackPen2 As New Pen(Color.FromArgb(191, 218, 229), 2)
            Dim blackPen3 As New Pen(Color.FromArgb(191, 218, 229), 3)


            Dim Ilosc_linii_pionowych As Integer = 0
            Dim Ilosc_linii_poziomych As Integer = 0


            '     Przerysowanu poziomych równoległych i pionowych


            For y = 20 To pc.Height Step 20
                g.DrawLine(blackPen, 0, y, pc.Width, y)
                Ilosc_linii_pionowych += 1
            Next


            For x = 20 To pc.Width Step 20
                g.DrawLine(blackPen, x, 0, x, pc.Height)
                Ilosc_linii_poziomych += 1
            Next

            'Utworzenie tablicy do dwuwymiarowej tablicy kwadratow
            listaKwadratow = New Rectangle(Ilosc_linii_pionowych, Ilosc_linii_poziomych) {}


            ' Convert.ToInt32 rounds halves to even, so a Height of 101 puts the line at 50.
            g.DrawLine(blackPen3, 0, Convert.ToInt32(pc.Height / 2), pc.Width, Convert.ToInt32(pc.Height / 2))
            g.DrawLine(blackPen3, Convert.ToInt32(pc.Width / 2), 0, Convert.ToInt32(pc.Width / 2), pc.Height)



            g.DrawLine(blackPen2, 0, Convert.ToInt32(pc.Height / 4), pc.Width, Convert.ToInt32(pc.Height / 4))
            g.DrawLine(blackPen2, 0, Convert.ToInt32(3 * pc.Height / 4), pc.Width, Convert.ToInt32(3 * pc.Height / 4))
            g.DrawLine(blackPen2, Convert.ToInt32(3 * pc.Width / 4), 0, Convert.ToInt32(3 * pc.Width / 4), pc.Height)
            g.DrawLine(blackPen2, Convert.ToInt32(pc.Width / 4), 0, Convert.ToInt32(pc.Width / 4), pc.Height)


            g.Dispose()
            blackPen.Dispose()
            blackPen2.Dispose()
            blackPen3.Dispose()

            ' The old image is disposed only after the new bitmap is assigned, so the PictureBox
            ' never holds a disposed image.
            Dim staryObraz As Image = pc.Image
            pc.Image = bitMap
            If staryObraz IsNot Nothing Then staryObraz.Dispose()

        Catch
            ' Any failure shows this message; a zero width or height fails when the Bitmap is
            ' created.
            MsgBox("clsBorder.DrawInPicture Error")
        End Try
    End Sub


End Class
