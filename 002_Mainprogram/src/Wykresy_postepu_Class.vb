' Reads one user's score history (date, points, level) from a table whose name the caller passes,
' and writes it back. It uses the OLE DB `connection` when `WindowsXP` is True and the SqlClient
' `connectionSQL` otherwise, and every query filters on `Forma_podstawowa.id_uzytkownika`. The
' reading methods append rows to caller-owned lists kept aligned by index, so `UpdateChart` or
' `UpdateChart2` can plot `_daty(i)` against `_punkty(i)`. `na_exicie` stores a session's best
' score for `Forma_podstawowa.data`, updating that day's row or inserting one. Each method opens
' the shared connection unconditionally, so the connection must be closed when a method is
' entered.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class Wykresy_postepu_Class

    ''' <summary>
    ''' Rebuilds `_Panel_target` as a chart of `_punkty` over `_daty` and mounts it in
    ''' `_panel_wyswietlany`. With an empty `_daty` a bare chart with no area or series is still
    ''' added, so the panel shows blank. `_punkty` needs at least as many items as `_daty`, because
    ''' both are read with the same index.
    ''' </summary>
    Sub UpdateChart(ByRef _Panel_target As Panel, ByRef _daty As List(Of Date), ByRef _punkty As List(Of Integer), ByRef pictbox As PictureBox, ByRef _panel_wyswietlany As Panel)
        ' The controls are copied to a list before `Clear`, so the old chart can still be disposed
        ' after it has been detached. `Clear` alone removes the controls without releasing them.
        Dim _stare = _Panel_target.Controls.Cast(Of Control)().ToList()
        _Panel_target.Controls.Clear()
        For Each _stara As Control In _stare
            _stara.Dispose()
        Next
        Dim _Chart = New DataVisualization.Charting.Chart()

        If _daty.Count > 0 Then
            ' The Integer 0 is converted to the name "0". The later `ChartAreas(0)` and
            ' `Series(0)` calls index by position, and here that is the single item just added.
            _Chart.ChartAreas.Add(0)
            _Chart.Series.Add(0)

            _Chart.Series(0).Name = "test"
            _Chart.Series(0).Color = Color.FromArgb(52, 166, 255)
            _Chart.Series(0).BorderWidth = 2
            _Chart.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            _Chart.Series(0).Points.Clear()
            _Chart.Dock = DockStyle.Fill
            _Chart.Series(0).IsValueShownAsLabel = True
            _Chart.ChartAreas(0).AxisX.LabelStyle.Angle = -90

            _Chart.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.LightGray
            _Chart.ChartAreas(0).AxisX.MajorTickMark.LineColor = Color.LightGray
            _Chart.ChartAreas(0).AxisX.LineColor = Color.LightGray

            _Chart.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightGray
            _Chart.ChartAreas(0).AxisY.MajorTickMark.LineColor = Color.LightGray
            _Chart.ChartAreas(0).AxisY.LineColor = Color.LightGray
            ' Transparent Y labels hide the numeric scale; each point's value is printed above it
            ' instead, through `IsValueShownAsLabel`.
            _Chart.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Transparent

            ' The X range is given in OLE Automation day numbers, taken from the time-stripped
            ' first and last dates, plus one day. For a first date on day D and a last on day D+4,
            ' the axis runs from D to D+5. This assumes `_daty` is ascending; otherwise points
            ' fall outside the range.
            _Chart.ChartAreas(0).AxisX.Minimum = _daty(0).Date.ToOADate
            _Chart.ChartAreas(0).AxisX.Maximum = _daty(_daty.Count - 1).Date.ToOADate + 1
            ' With automatic layout off, the area takes 94% of the chart's width and height from
            ' the top-left corner, leaving 6% unused at the right and bottom.
            _Chart.ChartAreas(0).Position.Auto = False
            _Chart.ChartAreas(0).Position.Height = 94.0!
            _Chart.ChartAreas(0).Position.Width = 94.0!
            _Chart.ChartAreas(0).Position.X = 0.0!
            _Chart.ChartAreas(0).Position.Y = 0.0!
            _Chart.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle


            ' Walks from the last index to the first. Each point pairs `_daty(i)` with
            ' `_punkty(i)`, so the X position comes from the date and not from the loop order.
            For i = _daty.Count - 1 To 0 Step -1
                _Chart.Series(0).Points.AddXY(_daty(i), _punkty(i))
            Next
        End If

        ' The panel is attached to the display panel and raised above earlier content, then the
        ' chart is added. `pictbox` is raised last so it stays visible on top of the chart.
        _Panel_target.Dock = DockStyle.Fill
        _Panel_target.BackColor = Color.White

        _panel_wyswietlany.Controls.Add(_Panel_target)

        _Panel_target.BringToFront()
        _Panel_target.Controls.Add(_Chart)
        pictbox.BringToFront()


    End Sub

    ''' <summary>
    ''' Refills an existing chart, which must already have a series and a chart area at index 0;
    ''' unlike `UpdateChart`, this method creates neither. With an empty `_daty`, nothing is touched
    ''' and the old points remain.
    ''' </summary>
    Sub UpdateChart2(ByRef Charts As DataVisualization.Charting.Chart, ByRef _daty As List(Of Date), ByRef _punkty As List(Of Integer))

        If _daty.Count > 0 Then


            Charts.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Charts.Series(0).Points.Clear()
            Charts.Series(0).IsValueShownAsLabel = True

            Charts.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            ' These values shape any Y-axis scale break the chart shows. The threshold is the
            ' percentage of empty Y range that permits a break, and `Auto` lets the chart decide
            ' whether the axis starts at zero.
            Charts.ChartAreas(0).AxisY.ScaleBreakStyle.CollapsibleSpaceThreshold = 25
            Charts.ChartAreas(0).AxisY.ScaleBreakStyle.StartFromZero = DataVisualization.Charting.StartFromZero.Auto
            Charts.ChartAreas(0).AxisY.ScaleBreakStyle.Spacing = 2
            Charts.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            Charts.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            ' Same reverse pairing as in `UpdateChart`; `_punkty` must be at least as long as
            ' `_daty`.
            For i = _daty.Count - 1 To 0 Step -1
                Charts.Series(0).Points.AddXY(_daty(i), _punkty(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends every row for the user to `_Daty` and `_punkty` without clearing them first, so
    ''' repeated calls add the rows again. It then shows the highest points and the latest date in
    ''' the two labels. There is no ORDER BY, so the list order is whatever the database returns.
    ''' </summary>
    Sub polaczenie(targettabeli As String, ByRef _Daty As List(Of Date), ByRef _punkty As List(Of Integer), ByRef _label_daty As Label, ByRef _label_punkty As Label)
        Try

            ' Both branches run the same query text; only the provider and connection object
            ' differ.
            If WindowsXP = True Then
                connection.Open()
                ' `targettabeli` is placed directly as the table name, so callers choose which
                ' score table is read.
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    ' `Item(0)` is converted implicitly to Date. A DBNull or non-date value
                    ' throws, and the handler below keeps whatever rows were added before the
                    ' failure.
                    _Daty.Add(rdr.Item(0))
                    _punkty.Add(CInt(rdr.Item(1)))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    _Daty.Add(rdr.Item(0))
                    _punkty.Add(CInt(rdr.Item(1)))
                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            ' On any failure both connections are closed, which does nothing to one already
            ' closed. The exception text is shown, and the method goes on to fill the labels from
            ' the partial lists.
            connection.Close()
            connectionSQL.Close()
            MsgBox(ex.ToString)
        End Try
        ' The labels change only when rows exist, so an empty table leaves their previous text.
        ' The date is always written as dd-MM-yyyy with zero-padded day and month, whatever the
        ' current culture.
        If _punkty.Count > 0 Then
            _label_punkty.Text = _punkty.Max.ToString
        End If
        If _Daty.Count > 0 Then
            _label_daty.Text = _Daty.Max.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If


        ' These repeat the closes from inside `Try`; on an already closed connection they have no
        ' effect.
        connection.Close()
        connectionSQL.Close()
    End Sub

    ''' <summary>
    ''' Same read as `polaczenie`, but it returns the highest points through `maksymalnaliczbapkt`
    ''' instead of a label. The value is left unchanged when no rows are read.
    ''' </summary>
    Sub polaczenie2(targettabeli As String, ByRef _Daty As List(Of Date), ByRef _punkty As List(Of Integer), ByRef maksymalnaliczbapkt As Integer)
        Try

            If WindowsXP = True Then
                connection.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    _Daty.Add(rdr.Item(0))
                    _punkty.Add(CInt(rdr.Item(1)))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    _Daty.Add(rdr.Item(0))
                    _punkty.Add(CInt(rdr.Item(1)))
                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
        If _punkty.Count > 0 Then
            ' The maximum is turned into text and back into Integer by implicit conversion, so the
            ' stored number is the same as `_punkty.Max`.
            maksymalnaliczbapkt = _punkty.Max.ToString
        End If


    End Sub

    ''' <summary>
    ''' Returns the highest `Punkty` for the user, or 0 when the table has no rows for them or the
    ''' read fails before any row. `Data` is selected but not used.
    ''' </summary>
    Function MaksymalnaIloscPkt(targettabeli As String) As Integer
        Dim listapkt As New List(Of Integer)
        Try

            If WindowsXP = True Then
                connection.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    listapkt.Add(CInt(rdr.Item(1)))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    listapkt.Add(CInt(rdr.Item(1)))
                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
        If listapkt.Count > 0 Then
            Return listapkt.Max
        Else
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Overload that collects only dates and shows the latest one in `_label_daty`. Like the
    ''' others, it appends to the caller's list rather than replacing it.
    ''' </summary>
    Sub polaczenie2(targettabeli As String, ByRef _Daty As List(Of Date), ByRef _label_daty As Label)
        Try

            If WindowsXP = True Then
                connection.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    _Daty.Add(rdr.Item(0))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    _Daty.Add(rdr.Item(0))
                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            connection.Close()
            connectionSQL.Close()
            MsgBox(ex.ToString)
        End Try

        If _Daty.Count > 0 Then

            _label_daty.Text = _Daty.Max.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture)


        End If

    End Sub

    ''' <summary>
    ''' Reads dates, points and levels. It returns the latest date through `_maxDate` and, through
    ''' `poziomMax`, a level picked from the history; both are left unchanged when no rows come
    ''' back.
    ''' </summary>
    Sub na_loadzie(targettabeli As String, ByRef _daty As List(Of Date), ByRef _maxDate As Date, ByRef poziomMax As Integer)
        Dim poziomy As New List(Of Integer)
        Dim punkty As New List(Of Integer)

        Try

            If WindowsXP = True Then
                connection.Open()
                Dim cmd As New OleDbCommand
                Dim command As String = "select Data, Punkty, Poziom  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    ' The three lists are filled in step, one item each per row, so an index in
                    ' `punkty` also addresses `poziomy`.
                    _daty.Add(rdr.Item(0))
                    punkty.Add(CInt(rdr.Item(1)))
                    poziomy.Add(CInt(rdr.Item(2)))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim cmd As New SqlClient.SqlCommand
                Dim command As String = "select Data, Punkty, Poziom  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    _daty.Add(rdr.Item(0))
                    punkty.Add(CInt(rdr.Item(1)))
                    poziomy.Add(CInt(rdr.Item(2)))
                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            connection.Close()
            connectionSQL.Close()
            MsgBox(ex.ToString)
        End Try


        If _daty.Count > 0 Then
            ' The round trip through text uses the current culture both ways, giving the same date
            ' and time without fractions of a second.
            _maxDate = CDate(_daty.Max.ToString)
        End If

        If poziomy.Count > 0 Then

            ' If the last row holds the top score, that row's level is used. Otherwise the first
            ' row with the top score is found, and the level of the row before it is taken, or row
            ' 0's level when the top score is first. For punkty {10, 40, 25} and poziomy {1, 2,
            ' 3}, 40 differs from 25 and first appears at i = 1, giving 1. For punkty {10, 25, 40}
            ' the result is 3.
            If punkty.Max <> punkty(punkty.Count - 1) Then
                For i As Integer = 0 To punkty.Count - 1 Step 1
                    If punkty(i) = punkty.Max Then
                        If i <> 0 Then
                            poziomMax = poziomy(i - 1)
                            Exit For
                        Else
                            poziomMax = poziomy(0)
                            Exit For
                        End If


                    End If
                Next

            Else
                poziomMax = poziomy(punkty.Count - 1)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Sets `punkty` to the `Punkty` of the last row returned, not to the largest. The result
    ''' therefore depends on the database's row order, and `punkty` is left unchanged when there are
    ''' no rows.
    ''' </summary>
    Sub Dodatkowo(targettabeli As String, ByRef punkty As Integer)

        Dim listpun As New List(Of Integer)

        Try
            If WindowsXP = True Then
                connection.Open()
                Dim cmd As New OleDbCommand
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    listpun.Add(CInt(rdr.Item(1)))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim cmd As New SqlClient.SqlCommand
                Dim command As String = "select Data, Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    listpun.Add(CInt(rdr.Item(1)))
                End While
                connectionSQL.Close()
            End If


        Catch ex As Exception
            connection.Close()
            connectionSQL.Close()
            MsgBox(ex.ToString)
        End Try

        If listpun.Count > 0 Then
            punkty = listpun(listpun.Count - 1)
        End If

    End Sub

    ''' <summary>
    ''' Saves `najwiecejPunktow` with level `poziom` for the day `Forma_podstawowa.data`, and only
    ''' when the score is above 0. If `data_najwiekszaZBazy` equals that day, the stored score is
    ''' read and replaced only by a higher one; otherwise a new row is inserted. With 30 stored, a
    ''' new 45 updates the row while 20 changes nothing. Passing an older `data_najwiekszaZBazy`
    ''' inserts a second row for the same day. Database errors are not caught here.
    ''' </summary>
    Sub na_exicie(ByRef najwiecejPunktow As Integer, ByRef data_najwiekszaZBazy As Date, targettabeli As String, poziom As Integer)
        If WindowsXP = True Then
            If najwiecejPunktow > 0 Then


                If data_najwiekszaZBazy = Forma_podstawowa.data Then
                    Dim z_bazy_punkty As Integer = 0


                    connection.Open()

                    Dim cmd As New OleDbCommand
                    ' This branch matches `Data` with LIKE against the text form of
                    ' `Forma_podstawowa.data`, so the match depends on how that value converts to
                    ' text. The SqlClient branch instead compares a typed Date parameter.
                    Dim command As String = "select  Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " AND [Data] LIKE '" & Forma_podstawowa.data & "')"
                    cmd = New OleDbCommand(command, connection)
                    Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                    ' If several rows match, the last one read wins. If none match, the value
                    ' stays 0, so any positive score runs an UPDATE whose WHERE then changes no
                    ' row.
                    While rdr.Read()
                        z_bazy_punkty = CInt(rdr.Item(0))
                    End While
                    connection.Close()

                    If najwiecejPunktow > z_bazy_punkty Then
                        connection.Open()

                        Dim adapter As New OleDbDataAdapter
                        Dim qq As String = "UPDATE " & targettabeli & " SET Punkty = " & najwiecejPunktow & ", Poziom  = " & poziom & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " AND [Data] LIKE '" & Forma_podstawowa.data & "')"
                        Dim cmd2 As New OleDbCommand(qq, connection)
                        ' The adapter only holds the command in `InsertCommand`; `ExecuteNonQuery`
                        ' runs the UPDATE directly on the open connection.
                        adapter.InsertCommand = cmd2
                        adapter.InsertCommand.ExecuteNonQuery()

                        connection.Close()
                    End If
                Else

                    connection.Open()

                    Dim adapter As New OleDbDataAdapter
                    ' User id, points and level are written as quoted literals, which the database
                    ' converts to the column types.
                    Dim qq As String = " INSERT INTO " & targettabeli & " (Id_Uzytkownika, Data, Punkty, Poziom)  VALUES ('" & Forma_podstawowa.id_uzytkownika & "','" & Forma_podstawowa.data & "','" & najwiecejPunktow & "','" & poziom & "')"
                    Dim cmd As New OleDbCommand(qq, connection)
                    adapter.InsertCommand = cmd
                    adapter.InsertCommand.ExecuteNonQuery()


                    connection.Close()

                End If
            End If
            ' Closes the connection also on paths that opened nothing, such as a score of 0.
            connection.Close()
        Else
            If najwiecejPunktow > 0 Then

                If data_najwiekszaZBazy = Forma_podstawowa.data Then
                    Dim z_bazy_punkty As Integer = 0


                    connectionSQL.Open()

                    Dim cmd As New SqlClient.SqlCommand
                    ' `@deptname` carries the day as a parameter, while the user id is still
                    ' concatenated into the text.
                    Dim command As String = "select  Punkty  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " AND  [Data] = @deptname )"
                    cmd = New SqlClient.SqlCommand(command, connectionSQL)
                    ' `SqlDbType.Date` sends only the date part, so any time of day in
                    ' `Forma_podstawowa.data` does not affect the comparison.
                    cmd.Parameters.Add("@deptname", SqlDbType.Date)
                    cmd.Parameters("@deptname").Value = Forma_podstawowa.data
                    Dim rdr As SqlDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        z_bazy_punkty = CInt(rdr.Item(0))
                    End While
                    connectionSQL.Close()

                    If najwiecejPunktow > z_bazy_punkty Then
                        connectionSQL.Open()

                        Dim adapter As New SqlClient.SqlDataAdapter
                        Dim qq As String = "UPDATE " & targettabeli & " SET Punkty = " & najwiecejPunktow & ", Poziom = " & poziom & "  WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & " AND  [Data] = @deptname )"
                        Dim cmd2 As New SqlClient.SqlCommand(qq, connectionSQL)
                        cmd2.Parameters.Add("@deptname", SqlDbType.Date)
                        cmd2.Parameters("@deptname").Value = Forma_podstawowa.data
                        adapter.InsertCommand = cmd2
                        adapter.InsertCommand.ExecuteNonQuery()

                        connectionSQL.Close()
                    End If
                Else

                    connectionSQL.Open()

                    Dim adapter As New SqlClient.SqlDataAdapter
                    ' Same insert as the OLE DB branch, except that `Data` comes from a parameter
                    ' rather than quoted text.
                    Dim qq As String = " INSERT INTO " & targettabeli & " (Id_Uzytkownika, Data, Punkty, Poziom)  VALUES ('" & Forma_podstawowa.id_uzytkownika & "', @deptname ,'" & najwiecejPunktow & "','" & poziom & "')"
                    Dim cmd As New SqlClient.SqlCommand(qq, connectionSQL)
                    ' `AddWithValue` infers the parameter type from the value, unlike the explicit
                    ' `SqlDbType.Date` used for the SELECT and UPDATE.
                    cmd.Parameters.AddWithValue("@deptname", Forma_podstawowa.data)
                    adapter.InsertCommand = cmd
                    adapter.InsertCommand.ExecuteNonQuery()

                    connectionSQL.Close()

                End If
            End If
            connectionSQL.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows `obrazek` stretched to fill `_panel_wyswietlany` through `_pcb_target`, raising
    ''' `pictbox` above it in the same way `UpdateChart` does. Child controls of the picture box are
    ''' removed but not disposed.
    ''' </summary>
    Sub Info_dla_gry(ByRef _pcb_target As PictureBox, ByRef _panel_wyswietlany As Panel, ByRef pictbox As PictureBox, ByRef obrazek As Bitmap)
        _pcb_target.Controls.Clear()
        _pcb_target.Image = CType(obrazek, Image)
        _pcb_target.SizeMode = PictureBoxSizeMode.StretchImage
        _pcb_target.Dock = DockStyle.Fill
        _panel_wyswietlany.Controls.Add(_pcb_target)
        _pcb_target.BringToFront()
        pictbox.BringToFront()

    End Sub

    ''' <summary>
    ''' Reads all three columns into aligned caller lists, appending to any existing items, and
    ''' returns the highest points through `maksymalnaliczbapkt`. That value is left unchanged when
    ''' no rows are read.
    ''' </summary>
    Sub polaczeniePunktyPoziomy(targettabeli As String, ByRef _Daty As List(Of Date), ByRef _punkty As List(Of Integer), ByRef _poziomy As List(Of Integer), ByRef maksymalnaliczbapkt As Integer)
        Try
            If WindowsXP = True Then
                connection.Open()
                Dim command As String = "select Data, Punkty, Poziom  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New OleDbCommand(command, connection)
                Dim rdr As OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    _Daty.Add(rdr.Item(0))
                    _punkty.Add(CInt(rdr.Item(1)))
                    _poziomy.Add(CInt(rdr.Item(2)))
                End While
                connection.Close()
            Else
                connectionSQL.Open()
                Dim command As String = "select Data, Punkty, Poziom  from " & targettabeli & " WHERE  ([id_uzytkownika] =" & Forma_podstawowa.id_uzytkownika & ")"
                Dim cmd = New SqlClient.SqlCommand(command, connectionSQL)
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    _Daty.Add(rdr.Item(0))
                    _punkty.Add(CInt(rdr.Item(1)))
                    _poziomy.Add(CInt(rdr.Item(2)))
                End While
                connectionSQL.Close()
            End If



        Catch ex As Exception
            ' Same failure handling as the other readers: both connections are closed and the
            ' message shown, and the partial lists are kept.
            connectionSQL.Close()
            connection.Close()
            MsgBox(ex.ToString)
        End Try
        If _punkty.Count > 0 Then
            maksymalnaliczbapkt = _punkty.Max.ToString
        End If
    End Sub

End Class
