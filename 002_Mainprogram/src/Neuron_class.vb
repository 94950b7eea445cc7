''' <summary>
''' Runs a grid memory game on a host panel. tworzyNowaPlansze builds a square of clickable
''' face-down tiles, hides one randomly chosen symbol under half of them (rounded up) and puts a
''' cross under the rest. pan_Click reveals tiles: a symbol tile counts as caught, while a cross
''' tile locks the grid until Timer1 turns it back and un-catches some caught tiles. Timer2 starts
''' on the first click and takes away one point per second. Finding every symbol, running out of
''' points or calling poddajeSie reveals the board and reports the score to whichever host form is
''' open.
''' </summary>
Public Class Neuron_class
    Dim ran As New Random
    Dim krzyzyk As Bitmap = My.Resources.Neurok_krzyzyk
    Private listaElementow() As Bitmap = {My.Resources.neuron_o1, My.Resources.neuron_o2, My.Resources.neuron_o3, My.Resources.neuron_o4, My.Resources.neuron_o5, My.Resources.neuron_o6, My.Resources.neuron_o7, My.Resources.neuron_o8, My.Resources.neuron_o9}
    ''' <summary>
    ''' listawylosowanych, listaznaczkow and listaKontrolna are parallel lists in tile creation
    ''' order, so the index of a clicked panel selects its hidden image and whether it holds the
    ''' symbol.
    ''' </summary>
    Dim listawylosowanych As New List(Of Panel)
    Dim listaznaczkow As New List(Of Bitmap)
    Dim bitmapawylosowana As Bitmap
    Dim listaKontrolna As New List(Of Boolean)
    Dim listawylosowanychprawidlowych As New List(Of Panel)
    Dim lewelgryDousowania As Integer
    Dim publicznylabelosiagniec As Label
    Dim liczniklabel As Label
    Dim punktyDoZdobycia As Integer
    Dim rewers As Bitmap = My.Resources.memory_back
    Dim iloscelementow As Integer
    ''' <summary>
    ''' Holds the symbol tiles that are currently caught and face up; its count drives the progress
    ''' label and the win test.
    ''' </summary>
    Dim listazlapanych As New List(Of Panel)

    Public Sub tworzyNowaPlansze(ByRef pan As Panel, lewel As Integer, ByRef pan1 As Panel, ByRef pan2 As Panel, ByRef labelosiagniec As Label, ByRef licznik As Label)
        liczniklabel = licznik
        publicznylabelosiagniec = labelosiagniec
        pan.Controls.Clear()
        listawylosowanych.Clear()
        listaznaczkow.Clear()
        listaKontrolna.Clear()
        listawylosowanychprawidlowych.Clear()
        krzyzyk = My.Resources.Neurok_krzyzyk
        krzyzyk.MakeTransparent(Color.Black)
        bitmapawylosowana = listaElementow(ran.Next(0, listaElementow.Count))
        bitmapawylosowana.MakeTransparent(Color.White)
        ' Besides pure white, every equal-RGB gray from 100 to 255 becomes transparent, which
        ' clears a light background around the symbol.
        For i = 100 To 255
            bitmapawylosowana.MakeTransparent(Color.FromArgb(i, i, i))
        Next
        ' Tile side is the vertical gap between the bottom of pan1 and the top of pan2, less 20,
        ' split over lewel + 2 rows; e.g. pan2 at Y 700, pan1 at Y 0 with height 80 and lewel 4
        ' give (700 - 80 - 20) / 6 = 100.
        Dim MaxRozmaiar As Integer = Math.Floor((pan2.Location.Y - pan1.Height - pan1.Location.Y - 20) / (lewel + 2))
        If MaxRozmaiar > 100 Then MaxRozmaiar = 100
        ' lewelgryDousowania is how many caught tiles one mistake can undo: lewel 1 gives
        ' Ceiling(1.5) = 2, lewel 3 gives 3, and lewel 6 or higher is capped at 4 below.
        lewelgryDousowania = Math.Ceiling((lewel + 2) / 2)
        ' Starting points grow with the cube of the level, e.g. lewel 3 gives 25 + 27 = 52.
        punktyDoZdobycia = 25 + lewel ^ 3

        If lewelgryDousowania > 4 Then lewelgryDousowania = 4
        ' The extra 2 pixels and the 1-pixel tile offsets leave a border around the grid.
        pan.Size = New Size(((lewel + 2) * MaxRozmaiar) + 2, ((lewel + 2) * MaxRozmaiar) + 2)
        ' Centers pan horizontally in its parent and vertically in the gap between pan1 and pan2.
        pan.Location = New Point((pan.Parent.Width - pan.Width) / 2, ((pan2.Location.Y - pan1.Height - pan.Height - pan1.Location.Y) / 2) + pan1.Height + pan1.Location.Y)
        For i = 0 To lewel + 1
            For f = 0 To lewel + 1
                Dim panPodstawowy As New Panel
                Dim listalabeli As New List(Of List(Of Label))
                Dim listapomocnicza As New List(Of List(Of Integer))
                With panPodstawowy
                    .Location = New Point(1 + (i * MaxRozmaiar), 1 + (f * MaxRozmaiar))
                    .BackColor = Color.FromArgb(30, Color.White)
                    .Cursor = Cursors.Hand
                    .Size = New Size(MaxRozmaiar, MaxRozmaiar)
                    .Name = "panPodstawowy_" & i.ToString & f.ToString
                    .BackgroundImageLayout = ImageLayout.Stretch
                    .BorderStyle = BorderStyle.FixedSingle
                    .BackgroundImage = rewers
                End With
                AddHandler panPodstawowy.Click, AddressOf pan_Click
                ' Every tile starts as a cross; the loop below replaces half of them with the
                ' symbol.
                listaKontrolna.Add(False)
                listawylosowanych.Add(panPodstawowy)
                listaznaczkow.Add(krzyzyk)
                pan.Controls.Add(panPodstawowy)
            Next
        Next
        Dim listalosowania As New List(Of Boolean)
        For i = 0 To listawylosowanych.Count - 1
            listalosowania.Add(False)
        Next
        Dim licznik2 As Integer = 0
        ' A random index is retried until an unmarked one turns up, and the loop stops once
        ' Ceiling(n²/2) tiles are marked; with lewel 1 that is 5 of 9.
        Do
            Dim dowolnayindex As Integer = ran.Next(0, listalosowania.Count)
            If listalosowania(dowolnayindex) = False Then
                listalosowania(dowolnayindex) = True
                listaznaczkow(dowolnayindex) = bitmapawylosowana
                listaKontrolna(dowolnayindex) = True
                listawylosowanych(dowolnayindex).BackColor = Color.FromArgb(30, Color.White)
                listawylosowanychprawidlowych.Add(listawylosowanych(dowolnayindex))
                licznik2 += 1
            End If
            If licznik2 = Math.Ceiling(((lewel + 2) * (lewel + 2)) / 2) Then Exit Do
        Loop

        iloscelementow = Math.Ceiling(((lewel + 2) * (lewel + 2)) / 2)
        publicznylabelosiagniec.Text = "0/" & Math.Ceiling(((lewel + 2) * (lewel + 2)) / 2).ToString
        listazlapanych.Clear()
        licznik.Text = punktyDoZdobycia.ToString
        pan.Enabled = True
    End Sub
    WithEvents Timer1 As New Timer With {.Interval = 200}
    WithEvents Timer2 As New Timer With {.Interval = 1000}
    Dim panelchwilowy As Panel
    Public Sub pan_Click(sender As Object, e As EventArgs)
        ' The countdown begins on the first click of a board, not when the board is built.
        If Timer2.Enabled = False Then Timer2.Start()
        Dim index As Integer = listawylosowanych.IndexOf(sender)
        DirectCast(sender, Panel).BackgroundImage = listaznaczkow(index)
        ' A cross costs the player. A click on an already caught symbol matches neither branch and
        ' only shows its image again.
        If listaKontrolna(index) = False Then
            DirectCast(sender, Panel).BackColor = Color.FromArgb(30, Color.Red)
            panelchwilowy = sender
            For i = 0 To listawylosowanych.Count - 1
                ' Disabling every tile blocks clicks until Timer1_Tick enables them again, so
                ' panelchwilowy cannot be overwritten in the meantime.
                listawylosowanych(i).Enabled = False
            Next
            Timer1.Start()
        ElseIf Not listazlapanych.Contains(sender) Then
            DirectCast(sender, Panel).BackColor = Color.FromArgb(30, Color.White)
            listazlapanych.Add(sender)
            publicznylabelosiagniec.Text = listazlapanych.Count.ToString & "/" & iloscelementow.ToString
            ' On a win, every tile is revealed in green and the countdown stops. The points still
            ' left are then awarded.
            If listazlapanych.Count = iloscelementow Then
                For i = 0 To listawylosowanych.Count - 1
                    listawylosowanych(i).Enabled = False
                    listawylosowanych(i).BackColor = Color.FromArgb(50, Color.LimeGreen)
                    listawylosowanych(i).BackgroundImage = listaznaczkow(i)
                    Timer2.Stop()
                Next
                ' The points go to losowe_treningi if it is open (it hosts a neuron form), otherwise
                ' to the neuron form.
                If Application.OpenForms.OfType(Of Main_program.losowe_treningi).Any Then
                    losowe_treningi.NeuronGame.koniecGry(punktyDoZdobycia)
                ElseIf Application.OpenForms.OfType(Of Main_program.neuron).Any Then
                    neuron.PrzydzielPunkty(punktyDoZdobycia)
                End If

            End If
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping at once makes Timer1 a one-shot 200 ms delay after each mistake.
        Timer1.Stop()
        panelchwilowy.BackgroundImage = rewers
        panelchwilowy.BackColor = Color.FromArgb(30, Color.White)
        ' When more tiles are caught than the penalty allows, that many are picked at random and
        ' turned back; e.g. a penalty of 3 with 5 caught leaves 2. Otherwise all caught tiles are
        ' lost.
        If listazlapanych.Count > lewelgryDousowania Then
            Dim licznik As Integer = 0
            For i = 0 To lewelgryDousowania - 1
                Dim index As Integer = ran.Next(0, listazlapanych.Count)
                listazlapanych(index).BackgroundImage = rewers
                listazlapanych(index).BackColor = Color.FromArgb(30, Color.White)
                listazlapanych.RemoveAt(index)
            Next
        Else
            If listazlapanych.Count = 0 Then

            Else
                ' Walking backwards keeps RemoveAt from shifting entries not yet visited.
                For i = listazlapanych.Count - 1 To 0 Step -1
                    listazlapanych(i).BackgroundImage = rewers
                    listazlapanych(i).BackColor = Color.FromArgb(30, Color.White)
                    listazlapanych.RemoveAt(i)
                Next
            End If
        End If
        For i = 0 To listawylosowanych.Count - 1
            listawylosowanych(i).Enabled = True
        Next
        publicznylabelosiagniec.Text = listazlapanych.Count.ToString & "/" & iloscelementow.ToString
    End Sub

    ''' <summary>
    ''' Surrender stops the countdown and reveals the solution. Only losowe_treningi is notified,
    ''' with zero points.
    ''' </summary>
    Public Sub poddajeSie()
        Timer2.Stop()
        For i = 0 To listawylosowanych.Count - 1
            listawylosowanych(i).BackgroundImage = listaznaczkow(i)
            listawylosowanych(i).Enabled = False
        Next
        If Application.OpenForms.OfType(Of Main_program.losowe_treningi).Any Then
            losowe_treningi.NeuronGame.koniecGry(0)
        End If
    End Sub

    ''' <summary>
    ''' Ticks once a second. When the points reach zero, the board is revealed in tomato red and
    ''' zero points go to the open host form.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        punktyDoZdobycia -= 1
        liczniklabel.Text = punktyDoZdobycia.ToString
        If punktyDoZdobycia <= 0 Then
            For i = 0 To listawylosowanych.Count - 1
                listawylosowanych(i).BackgroundImage = listaznaczkow(i)
                listawylosowanych(i).BackColor = Color.FromArgb(255, Color.Tomato)
                listawylosowanych(i).Enabled = False
            Next
            If Application.OpenForms.OfType(Of Main_program.losowe_treningi).Any Then
                losowe_treningi.NeuronGame.koniecGry(0)
            ElseIf Application.OpenForms.OfType(Of Main_program.neuron).Any Then
                neuron.PrzydzielPunkty(0)
            End If
            Timer2.Stop()
        End If
    End Sub
End Class
