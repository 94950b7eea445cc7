''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Strzalki_dialog
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Strzałki",
                   "Wskaż strzałkami na klawiaturze kierunek strzałki, która wskazuje inaczej niż pozostałe.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("TM_cwiczenie14", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_strzalki)
        losowe_treningi.TreningMentalny_strzalki.start(poziom)
        ' The arrow keys reach the board only while it has the focus.
        losowe_treningi.TreningMentalny_strzalki.Focus()
    End Sub
End Class
