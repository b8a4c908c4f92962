' Stand-in for System.Data.OleDb over SQLite (Mono.Data.Sqlite), because the Access (Jet)
' engine cannot run here. Compiled into the program's own assembly.

Namespace Global.System.Data.OleDb

    ' Thrown in place of every SqliteException the stand-in meets; Message is SQLite's message.
    <Serializable>
    Public NotInheritable Class OleDbException
        Inherits Global.System.Runtime.InteropServices.ExternalException

        Friend Sub New(inner As SqliteException)
            MyBase.New(inner.Message, inner)
            Me.Source = inner.Source
        End Sub

    End Class

End Namespace
