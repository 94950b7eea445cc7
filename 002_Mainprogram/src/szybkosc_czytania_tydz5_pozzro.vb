''' <summary>
''' Result of the reading test of week 5: the result form of week 1 with this week's table.
''' </summary>
Public Class szybkosc_czytania_tydz5_pozzro
    Inherits szybkoscczytania_tydz1_pozzro

    Protected Overrides ReadOnly Property numerTygodnia As Integer
        Get
            Return 5
        End Get
    End Property
End Class
