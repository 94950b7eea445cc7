''' <summary>
''' Modul zawierajacy polaczenie do bazy danych. Jeśli program korzysta z wielu baz danych łatwiej jest używać innego formatu dla tych baz danych
''' </summary>

Module polaczenie_bazy_danych
    ''' <summary>
    ''' Jet 4.0 is 32-bit only, so the process must run as x86.
    ''' Under Mono, where OleDb throws even when constructed, it is an unopened SqlConnection, so Close still works.
    ''' </summary>
    Public connection As System.Data.Common.DbConnection = If(Type.GetType("Mono.Runtime") Is Nothing, CType(New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\data\db\Users.mdb;"), System.Data.Common.DbConnection), New System.Data.SqlClient.SqlConnection())
    ''' <summary>
    ''' MultipleActiveResultSets lets several readers stay open on this one shared connection.
    ''' </summary>
    Public connectionSQL As New System.Data.SqlClient.SqlConnection(My.Settings.polaczenieSQL)
    Public WindowsXP As Boolean
End Module
