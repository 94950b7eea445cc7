' A user control that fills four grids with results for nine exercises and shows a points total in
' Label1. On Load it clears the grids, then calls check once per exercise, passing a key and a
' display name. check gets three lists and an integer from
' Wykresy_postepu_Class.polaczeniePunktyPoziomy. It then adds today's entries to DataGridView4,
' yesterday's to DataGridView5, and the first entry equal to that integer to DataGridView12 and
' DataGridView1. The control also stretches to its parent's client area and re-hooks the parent's
' Resize event whenever the parent changes.
Imports System.Data.OleDb
Imports System.Windows.Forms.CheckedListBox

Public Class osiagniecia_trening_pracztek
    ''' <summary>
    ''' Holds the parent whose Resize event is currently hooked, so the handler can be removed when
    ''' the control moves to another parent.
    ''' </summary>
    Private _lastParent As Control
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
    ''' <summary>
    ''' Running sum of each exercise's _mojaliczbapkt across all check calls, shown in Label1 at the
    ''' end of Load.
    ''' </summary>
    Dim _mojaliczbapktmaximum As Integer = 0

    ''' <summary>
    ''' Handles both this control's own Resize and, through AddHandler, the parent's Resize, so the
    ''' control follows the parent's client size.
    ''' </summary>
    Private Sub Osiagniecia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub

    Private Sub Osiagniecia_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        ' Unhook the previous parent first; otherwise it would keep resizing this control after
        ' the control has moved elsewhere.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub

    Private Sub osiagniecia_trening_pracztek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the grids and resetting the total lets a repeated Load avoid duplicate rows and
        ' a doubled sum. The order of the check calls below sets the row order in each grid.
        DataGridView4.Rows.Clear()
        DataGridView5.Rows.Clear()
        DataGridView12.Rows.Clear()
        DataGridView1.Rows.Clear()
        _mojaliczbapktmaximum = 0
        ' PzT_cwiczenie2
        check("PzT_cwiczenie2", "Przesukiwanie słów", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        ' PzT_cwiczenie1
        check("PzT_cwiczenie1", "Odnajdowanie słów w tekście", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        'PzT_cwiczenie3 
        check("PzT_cwiczenie3", "Rozszerzone słowa", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        'PzT_cwiczenie7
        check("PzT_cwiczenie7", "Odnajdowanie przedrostków", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        ' PzT_cwiczenie4
        check("PzT_cwiczenie4", "Czytanie słów", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        ' PzT_cwiczenie5
        check("PzT_cwiczenie5", "Słowo obrazek", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        ' PzT_cwiczenie8
        check("PzT_cwiczenie8", "Rozsypane słowa", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        'PzT_cwiczenie6
        check("PzT_cwiczenie6", "Tachistoskop", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        'PzT_cwiczenie9
        check("PzT_cwiczenie9", "Lista słów", DataGridView4, DataGridView5, DataGridView12, DataGridView1)
        Label1.Text = _mojaliczbapktmaximum.ToString
    End Sub

    Private Sub check(ByVal strin As String, ByVal strin2 As String, ByRef datagridview_ps As DataGridView, ByRef datagridview_ps1 As DataGridView,
                      ByRef datagridview_ps2 As DataGridView, ByRef datagridview_ps3 As DataGridView)
        Dim _mojalista As New List(Of Integer)
        Dim _mojalista1 As New List(Of Integer)
        Dim _mojalista2 As New List(Of Date)
        Dim _mojaliczbapkt As Integer
        Dim _wczorajsza_data_string As String
        ' Yesterday is Now minus one day, formatted as dd-MM-yyyy with the invariant culture, so
        ' time of day is ignored. For example, any time on 15-03 compares as 14-03.
        Dim _wczorajsza_data As DateTime = Now
        _wczorajsza_data = _wczorajsza_data.AddDays(-1)
        _wczorajsza_data_string = _wczorajsza_data.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' The lists and the integer are read back after this call. The loops below treat the lists
        ' as parallel, so index i of each list describes one entry.
        Wykresy_postepu_Class.polaczeniePunktyPoziomy(strin, _mojalista2, _mojalista, _mojalista1, _mojaliczbapkt)
        For i = 0 To _mojalista2.Count - 1
            If _mojalista2.Item(i).ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture) = Today.Date.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture) Then
                ' A value equal to _mojaliczbapkt is coloured green, and any other value is
                ' coloured Tomato. For example, with _mojaliczbapkt 10, a value of 8 shows red.
                If _mojalista.Item(i) = _mojaliczbapkt Then
                    datagridview_ps.Rows.Add(strin2, _mojalista.Item(i))
                    datagridview_ps.Rows(datagridview_ps.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightGreen
                Else
                    datagridview_ps.Rows.Add(strin2, _mojalista.Item(i))
                    datagridview_ps.Rows(datagridview_ps.Rows.Count - 1).Cells(1).Style.BackColor = Color.Tomato
                End If
            End If
            If _mojalista2.Item(i).ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture) = _wczorajsza_data_string Then
                If _mojalista.Item(i) = _mojaliczbapkt Then
                    datagridview_ps1.Rows.Add(strin2, _mojalista.Item(i))
                    datagridview_ps1.Rows(datagridview_ps1.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightGreen
                Else
                    datagridview_ps1.Rows.Add(strin2, _mojalista.Item(i))
                    datagridview_ps1.Rows(datagridview_ps1.Rows.Count - 1).Cells(1).Style.BackColor = Color.Tomato
                End If
            End If
        Next
        ' Only the first entry in list order whose value equals _mojaliczbapkt is added, together
        ' with its date. An exercise with no matching entry adds no row.
        For i = 0 To _mojalista.Count - 1
            If _mojalista.Item(i) = _mojaliczbapkt Then
                datagridview_ps2.Rows.Add(_mojalista2.Item(i).ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture), strin2, _mojalista.Item(i))
                Exit For
            End If
        Next
        For i = 0 To _mojalista.Count - 1
            If _mojalista.Item(i) = _mojaliczbapkt Then
                ' Uses the same match as the loop above, but shows the _mojalista1 value at that
                ' index instead of the score.
                datagridview_ps3.Rows.Add(_mojalista2.Item(i).ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture), strin2, _mojalista1.Item(i))
                Exit For
            End If
        Next

        ' Added even when no entry matched, so Label1 sums _mojaliczbapkt over every exercise
        ' checked.
        _mojaliczbapktmaximum += _mojaliczbapkt
    End Sub

End Class
