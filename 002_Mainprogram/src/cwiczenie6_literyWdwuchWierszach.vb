''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class cwiczenie6_literyWdwuchWierszach
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Litery w dwóch wierszach",
                   "Patrz na czerwoną kropkę. Wokół niej na chwilę pojawią się litery w dwóch wierszach; oceń, czy je odczytałeś.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PPW_wDwochLiniach", 1)
        DodajDoLosowego(losowe_treningi.PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara)
        losowe_treningi.PoszerzaniePolaWidzenia_literyWdwuchWierszach_stara.start(poziom, rand.Next(2) = 0)
    End Sub
End Class
