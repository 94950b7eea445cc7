' A user control that fills its parent and, on load, builds four grids of memory-exercise results
' plus a grand total. For each of eleven exercises, check gets date, point and level lists and a
' maximum score from Wykresy_postepu_Class, then writes today's and yesterday's scores, the first
' maximum-score date and that entry's level. Each call to check adds its maximum to the running
' total, which Label1 shows once all calls finish.
Imports System.Globalization
Public Class osiagniecia_trening_pam

    ''' <summary>
    ''' Remembers the parent whose Resize event is hooked, so that handler can be detached when the
    ''' control moves elsewhere.
    ''' </summary>
    Dim _lastParent As Control
    Dim Wykresy_postepu_Class As New Wykresy_postepu_Class

    Private Sub Osiagniecia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeToParentWidth()
    End Sub

    ''' <summary>
    ''' Only Left is reset; Top stays as it is, while width and height copy the parent's client
    ''' area.
    ''' </summary>
    Private Sub resizeToParentWidth()
        If Me.Parent IsNot Nothing Then
            Me.Left = 0
            Me.Width = Me.Parent.ClientSize.Width
            Me.Height = Me.Parent.ClientSize.Height
        End If
    End Sub
    Private Sub Osiagniecia_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        ' Unhooking first keeps a former parent's resizes from still resizing this control.
        If _lastParent IsNot Nothing Then
            RemoveHandler _lastParent.Resize, AddressOf Osiagniecia_Resize
        End If
        _lastParent = Me.Parent
        If Me.Parent IsNot Nothing Then
            AddHandler Me.Parent.Resize, AddressOf Osiagniecia_Resize
            resizeToParentWidth()
        End If
    End Sub
    ''' <summary>
    ''' Sum of the maximum scores across all exercises checked during the current load.
    ''' </summary>
    Dim _mojaliczbapktmaximum As Integer = 0
    Private Sub osiagniecia_trening_pam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView2.Rows.Clear()
        DataGridView8.Rows.Clear()
        DataGridView9.Rows.Clear()
        DataGridView1.Rows.Clear()
        ' Grids and total are reset first so that loading again starts from empty rather than
        ' adding to old rows and sums.
        _mojaliczbapktmaximum = 0

        check("Techniki_pamieciowe_zapamietywanieCiagow", "Zapamiętywanie ciągów", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_KwadratyPamieciowe", "Kwadraty Pamięciowe", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_LiczenieWPamieci", "Liczenie w pamięci", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_UkladanieObrazkow", "Układanie z pamięci", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("dzialania_matematyczne_cwiczenie8", "Zapamiętywanie liczb", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_cwiczenie6", "Zapamiętywanie kolejności", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_cwiczenie7", "Zapamiętywanie obiektów", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_cwiczenie8", "Zapamiętywanie kart", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_cwiczenie9", "Memory", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_cwiczenie10", "Odkrywca", DataGridView2, DataGridView8, DataGridView9, DataGridView1)
        check("Techniki_pamieciowe_cwiczenie11", "Neuron", DataGridView2, DataGridView8, DataGridView9, DataGridView1)

        Label1.Text = _mojaliczbapktmaximum.ToString
    End Sub

    ''' <summary>
    ''' The three lists are read by index as parallel entries: DataDzis(i) is the date of score
    ''' Data_code(i), whose level is poziom(i).
    ''' </summary>
    Private Sub check(ByVal strin As String, ByVal strin2 As String, ByRef datagridview_ps As DataGridView, ByRef datagridview_ps1 As DataGridView, ByRef datagridview_ps2 As DataGridView, ByRef datagridview_ps3 As DataGridView)
        Dim Data_code As New List(Of Integer)
        Dim poziom As New List(Of Integer)
        Dim DataDzis As New List(Of DateTime)
        Dim Liczba_punktow_max As Integer
        Dim Data_wcz As String
        ' Dates are compared as dd-MM-yyyy strings, so the time of day never affects matching
        ' today or yesterday.
        Data_wcz = Now.AddDays(-1).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
        Wykresy_postepu_Class.polaczeniePunktyPoziomy(strin, DataDzis, Data_code, poziom, Liczba_punktow_max)
        For cuurentcode As Integer = 0 To DataDzis.Count - 1
            ' One exercise can add several rows here if it has several entries dated today; cell 1
            ' (the score) turns green only when it equals the maximum.
            If DataDzis(cuurentcode).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture) = Today.Date.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture) Then
                If Data_code(cuurentcode) = Liczba_punktow_max Then
                    datagridview_ps.Rows.Add(strin2, Data_code(cuurentcode))
                    datagridview_ps.Rows(datagridview_ps.Rows.Count() - 1).Cells(1).Style.BackColor = Color.LightGreen
                Else
                    datagridview_ps.Rows.Add(strin2, Data_code(cuurentcode))
                    datagridview_ps.Rows(datagridview_ps.Rows.Count() - 1).Cells(1).Style.BackColor = Color.Tomato
                End If
            End If
            If DataDzis(cuurentcode).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture) = Data_wcz Then
                If Data_code(cuurentcode) = Liczba_punktow_max Then
                    datagridview_ps1.Rows.Add(strin2, Data_code(cuurentcode))
                    datagridview_ps1.Rows(datagridview_ps1.Rows.Count() - 1).Cells(1).Style.BackColor = Color.LightGreen
                Else
                    datagridview_ps1.Rows.Add(strin2, Data_code(cuurentcode))
                    datagridview_ps1.Rows(datagridview_ps1.Rows.Count() - 1).Cells(1).Style.BackColor = Color.Tomato
                End If
            End If
        Next
        ' Exit For keeps only the first entry in list order that reaches the maximum; for scores
        ' 40, 55, 55 with maximum 55, only index 1 is written.
        For cuurentcode As Integer = 0 To Data_code.Count - 1
            If Data_code(cuurentcode) = Liczba_punktow_max Then
                datagridview_ps2.Rows.Add(DataDzis(cuurentcode).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture), strin2, Data_code(cuurentcode))
                Exit For
            End If
        Next
        ' Same search as above, but the row records the level of that first maximum entry instead
        ' of its score.
        For cuurentcode As Integer = 0 To Data_code.Count - 1
            If Data_code(cuurentcode) = Liczba_punktow_max Then
                datagridview_ps3.Rows.Add(DataDzis(cuurentcode).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture), strin2, poziom(cuurentcode))
                Exit For
            End If
        Next
        ' Added even when no entry matched, so the total counts every exercise's maximum.
        _mojaliczbapktmaximum += Liczba_punktow_max
    End Sub
End Class
