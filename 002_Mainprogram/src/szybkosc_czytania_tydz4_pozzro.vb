''' <summary>
''' Result of the reading test of week 4: the result form of week 1 with this week's table.
''' </summary>
Public Class szybkosc_czytania_tydz4_pozzro
    Inherits szybkoscczytania_tydz1_pozzro

    Protected Overrides ReadOnly Property numerTygodnia As Integer
        Get
            Return 4
        End Get
    End Property
End Class
