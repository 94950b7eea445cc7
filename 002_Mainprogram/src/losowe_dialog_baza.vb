''' <summary>
''' Common window of the short dialogs that open an exercise of random training: a title, what to
''' do, and a start button. LosowyTrening_Class puts the dialog in losowe_treningi.Panel3_nieRes;
''' the button starts the exercise through Uruchom, which each dialog gives, and closes the dialog.
''' The course shows a few of them before a day's first exercise (see UruchomWDniu).
''' </summary>
Public Class losowe_dialog_baza
    Protected Shared rand As New Random

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Sub New(tytul As String, opis As String)
        Me.New()
        Label1.Text = tytul
        Label2.Text = opis
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")
        If Not UruchomWDniu() Then
            If Application.OpenForms().OfType(Of losowe_treningi).Any Then
                Uruchom()
            Else
                MsgBox("problem")
            End If
        End If
        ' Like the other dialogs, this one closes in every case.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the exercise in random training, which is open.
    ''' </summary>
    Protected Overridable Sub Uruchom()
    End Sub

    ''' <summary>
    ''' The course (cwiczenie_oczu) shows some of these dialogs in an open day, with that day's
    ''' first exercise dzienN_zadanie1 added to its Panel3_nieRes after it. Then the button starts
    ''' that exercise at the day's level, like dzien_kostki does, and returns True. The exercise is
    ''' reached by its field name, since each day declares its own.
    ''' </summary>
    Private Function UruchomWDniu() As Boolean
        For Each dzien As dzien_baza In Application.OpenForms.OfType(Of dzien_baza)()
            Dim poziom As Integer = DzienneCwiczenia_class.PoziomDnia(dzien.numerDnia)
            Dim zadanie As Object = CallByName(dzien, dzien.GetType().Name & "_zadanie1", CallType.Get)
            dzien.Enabled = True
            If TypeOf zadanie Is zapamietywanie_przedmiotow Then
                zadanie.Start(poziom)
            ElseIf TypeOf zadanie Is Form Then
                ' A mental-training form that starts from its own Start button.
            ElseIf TypeOf zadanie Is dzien3_zapamietywanieciagow Then
                zadanie.Start(poziom, rand.Next(2) = 0, False, New List(Of String))
            ElseIf TypeOf zadanie Is dzien1_zadanie5 Then
                zadanie.start(poziom, rand.Next(2) = 0)
            Else
                zadanie.start(poziom)
            End If
            dzien.PictureBox2.Enabled = False
            dzien.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
            dzien.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' The saved best level of the exercise less odejmij, never below 1.
    ''' </summary>
    Public Shared Function PoziomStartowy(tabela As String, odejmij As Integer) As Integer
        Dim daty As New List(Of Date)
        Dim data_najwiekszaZBazy As Date
        Dim poziommax As Integer = 0
        Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        Return Math.Max(1, poziommax - odejmij)
    End Function

    ''' <summary>
    ''' Puts the exercise in random training's panel and keeps "next" off until the exercise
    ''' reports its points.
    ''' </summary>
    Public Shared Sub DodajDoLosowego(cwiczenie As Control)
        losowe_treningi.Panel3_nieRes.Controls.Add(cwiczenie)
        losowe_treningi.PictureBox2.Enabled = False
        losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm_nc
        losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' The window (random training or a course day) whose exercise area holds the exercise, or
    ''' Nothing when the exercise runs on its own.
    ''' </summary>
    Public Shared Function Gospodarz(cwiczenie As Control) As Control
        Dim c As Control = cwiczenie.Parent
        While c IsNot Nothing AndAlso Not (TypeOf c Is losowe_treningi OrElse TypeOf c Is dzien_baza)
            c = c.Parent
        End While
        Return c
    End Function

    ''' <summary>
    ''' A standalone exercise form hosted by random training or a course day ends there the way the
    ''' exercise controls do: its points go to the host's total and lists (with the best stored
    ''' result), a positive score is saved in the exercise's table, and "next" is on. Run on its
    ''' own, the exercise saves its result itself: nothing is done here and False is returned.
    ''' </summary>
    Public Shared Function ZglosWynik(cwiczenie As Control, punkty As Integer, tabela As String, poziom As Integer) As Boolean
        Dim host As Control = Gospodarz(cwiczenie)
        If host Is Nothing Then Return False
        Dim Wykresy_postepu_Class As New Wykresy_postepu_Class
        Dim rekord As Integer = Wykresy_postepu_Class.MaksymalnaIloscPkt(tabela)
        Dim dalej As PictureBox
        If TypeOf host Is dzien_baza Then
            Dim dzien As dzien_baza = CType(host, dzien_baza)
            dzien.punkty_suma += punkty
            dzien.ListaPunktow.Add(punkty)
            dzien.najlepszeWyniki.Add(rekord)
            dzien.Label3.Text = dzien.punkty_suma.ToString
            dalej = dzien.PictureBox2
        Else
            Dim trening As losowe_treningi = CType(host, losowe_treningi)
            trening.punkty_suma += punkty
            trening.ListaPunktow.Add(punkty)
            trening.najlepszeWyniki.Add(rekord)
            trening.Label3.Text = trening.punkty_suma.ToString
            dalej = trening.PictureBox2
        End If
        If punkty > 0 Then
            Dim daty As New List(Of Date)
            Dim data_najwiekszaZBazy As Date
            Dim poziommax As Integer = 0
            Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
            Wykresy_postepu_Class.na_exicie(punkty, data_najwiekszaZBazy, tabela, poziom)
        End If
        dalej.Enabled = True
        dalej.Image = My.Resources.nastepnecwi_nm
        dalej.SizeMode = PictureBoxSizeMode.StretchImage
        Return True
    End Function

    ''' <summary>
    ''' For an exercise that reports no points to random training: "next" is on at once.
    ''' </summary>
    Public Shared Sub OdblokujNastepne()
        losowe_treningi.PictureBox2.Enabled = True
        losowe_treningi.PictureBox2.Image = My.Resources.nastepnecwi_nm
        losowe_treningi.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
End Class
