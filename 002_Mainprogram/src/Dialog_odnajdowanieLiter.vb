''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_odnajdowanieLiter
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Odnajdowanie liter",
                   "Odnajduj na planszy wskazane litery. To ćwiczenie możesz pominąć przyciskiem u góry.")
    End Sub

    Protected Overrides Sub Uruchom()
        ' No control of random training hosts this exercise yet (see losowe_treningi), so the next
        ' one can be chosen at once.
        OdblokujNastepne()
    End Sub
End Class
