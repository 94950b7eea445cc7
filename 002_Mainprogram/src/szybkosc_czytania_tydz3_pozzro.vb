''' <summary>
''' Result of the reading test of week 3: the result form of week 1 with this week's table.
''' </summary>
Public Class szybkosc_czytania_tydz3_pozzro
    Inherits szybkoscczytania_tydz1_pozzro

    Protected Overrides ReadOnly Property numerTygodnia As Integer
        Get
            Return 3
        End Get
    End Property
End Class
