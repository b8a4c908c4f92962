' Stand-in for System.Data.OleDb over SQLite (Mono.Data.Sqlite), because the Access (Jet)
' engine cannot run here. Compiled into the program's own assembly.
Namespace Global.System.Data.OleDb

    ' The OLE DB type codes the program uses, with their DBTYPE numbers.
    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        Currency = 6
        [Boolean] = 11
        UnsignedTinyInt = 17
        DBDate = 133
        DBTimeStamp = 135
        VarChar = 200
        VarWChar = 202
    End Enum

End Namespace
