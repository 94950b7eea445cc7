''' <summary>
''' Result of the reading test of week 2: the result form of week 1 with this week's table.
''' </summary>
Public Class szybkosc_czytania_tydz2_pozzro
    Inherits szybkoscczytania_tydz1_pozzro

    Protected Overrides ReadOnly Property numerTygodnia As Integer
        Get
            Return 2
        End Get
    End Property
End Class
