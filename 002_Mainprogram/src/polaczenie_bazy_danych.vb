''' <summary>
''' Modul zawierajacy polaczenie do bazy danych. Jeśli program korzysta z wielu baz danych łatwiej jest używać innego formatu dla tych baz danych
''' </summary>

Module polaczenie_bazy_danych
    ''' <summary>
    ''' Jet 4.0 is 32-bit only, so the process must run as x86.
    ''' </summary>
    Public connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\data\db\Users.mdb;")
    ''' <summary>
    ''' MultipleActiveResultSets lets several readers stay open on this one shared connection.
    ''' </summary>
    Public connectionSQL As New System.Data.SqlClient.SqlConnection("Data Source=(LocalDB)\v11.0;AttachDbFilename=|DataDirectory|\data\db\DB.mdf;MultipleActiveResultSets=True;Integrated Security=True;Connect Timeout=180")
    Public WindowsXP As Boolean
End Module
