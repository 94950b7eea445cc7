''' <summary>
''' Result of a weekly reading test, shown inside the week's question form once all twenty
''' questions are checked: words per minute from the reading form, comprehension from the
''' answers (5 points each, so it is a percentage). Zapisz saves both and closes the test.
''' Weeks 2 to 6 inherit this form and only give their own number.
''' </summary>
Public Class szybkoscczytania_tydz1_pozzro
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private predkosc As Integer = 0
    Private zrozumienie As Integer = 0

    Protected Overridable ReadOnly Property numerTygodnia As Integer
        Get
            Return 1
        End Get
    End Property

    Public Sub PokazWynik(ByVal slowaNaMinute As Integer, ByVal procentZrozumienia As Integer)
        predkosc = slowaNaMinute
        zrozumienie = procentZrozumienia
        Label3.Text = predkosc.ToString & " słów/minutę"
        Label5.Text = zrozumienie.ToString & " %"
    End Sub

    Private Sub szybkoscczytania_tydz1_pozzro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The parent is the week's question form, whose rezultat holds the points.
        If Parent IsNot Nothing Then
            PokazWynik(Szybkosc_czytania_tydzien1.FormularzTygodnia(numerTygodnia).szybkoscczytania, CObj(Parent).rezultat)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Szybkosc_czytania_class.na_exicie(predkosc, "SzybkoscCzytania_tydzien" & numerTygodnia.ToString, zrozumienie)
        Dim pytania As Control = Parent
        Szybkosc_czytania_tydzien1.FormularzTygodnia(numerTygodnia).Close()
        Me.Close()
        If pytania IsNot Nothing Then CType(pytania, Form).Close()
        Menu_glowne.Refresh_form_cwiczenia()
        Forma_podstawowa.odblokuj()
    End Sub
End Class
