''' <summary>
''' Reading speed test of week 4: the form of week 1 with this week's text, questions and table.
''' </summary>
Public Class Szybkosc_czytania_tydzien4
    Inherits Szybkosc_czytania_tydzien1

    Protected Overrides ReadOnly Property numerTygodnia As Integer
        Get
            Return 4
        End Get
    End Property
End Class
