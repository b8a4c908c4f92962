' Stand-in for System.Data.OleDb over SQLite (Mono.Data.Sqlite), because the Access (Jet)
' engine cannot run here. Compiled into the program's own assembly.

Namespace Global.System.Data.OleDb

    ' CommandText goes to SQLite unchanged. Each "?" takes the value of the parameter at the same
    ' position, across all statements of the text, after conversion by the parameter's OleDbType.
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout and CommandType are kept but never passed on, so every text runs as plain
        ''' SQLite SQL with SQLite's own timeout, whereas the real OleDbCommand hands both to the
        ''' provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Overrides Property DesignTimeVisible As Boolean = True
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim cmd As SqliteCommand = CreateSqliteCommand()
            Try
                Return New OleDbDataReader(cmd, cmd.ExecuteReader(behavior))
            Catch ex As SqliteException
                cmd.Dispose()
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = CreateSqliteCommand()
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = CreateSqliteCommand()
                Try
                    Return cmd.ExecuteScalar()
                Catch ex As SqliteException
                    Throw New OleDbException(ex)
                End Try
            End Using
        End Function

        ''' <summary>
        ''' Does nothing in this stub; the real Cancel asks the provider to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, even on a closed connection; the real Prepare prepares the
        ''' command at the data source and throws InvalidOperationException when the connection is
        ''' not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter(Nothing, OleDbType.VarWChar, 0, Nothing)
        End Function

        ' A SQLite command on the open connection, with one unnamed parameter per OleDbParameter.
        Private Function CreateSqliteCommand() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteReader requires an open and available Connection.")
            End If
            Dim cmd As New SqliteCommand(CommandText, _connection.Inner)
            For Each p As OleDbParameter In _parameters
                cmd.Parameters.Add(New SqliteParameter() With {.Value = ConvertValue(p.Value, p.OleDbType)})
            Next
            Return cmd
        End Function

        ' Converts a value (often a String read back from XML) to the .NET type of the OleDbType.
        Private Shared Function ConvertValue(value As Object, type As OleDbType) As Object
            If value Is Nothing OrElse Convert.IsDBNull(value) Then Return DBNull.Value
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Select Case type
                Case OleDbType.Boolean
                    Dim s As String = TryCast(value, String)
                    If s IsNot Nothing Then
                        Dim b As Boolean
                        If Boolean.TryParse(s.Trim(), b) Then Return b
                        Return Convert.ToDouble(s, inv) <> 0
                    End If
                    Return Convert.ToBoolean(value, inv)
                Case OleDbType.DBDate, OleDbType.DBTimeStamp
                    Dim d As DateTime
                    Dim s As String = TryCast(value, String)
                    If s Is Nothing Then
                        d = Convert.ToDateTime(value, inv)
                    Else
                        ' Keeps the clock time as written; an offset (as in XML) is dropped.
                        Dim dto As DateTimeOffset
                        If DateTimeOffset.TryParse(s, inv, DateTimeStyles.AssumeLocal, dto) Then
                            d = dto.DateTime
                        Else
                            d = DateTime.Parse(s, CultureInfo.CurrentCulture)
                        End If
                    End If
                    ' Unspecified kind, so SQLite gets "yyyy-MM-dd HH:mm:ss" with no zone suffix.
                    Return DateTime.SpecifyKind(d, DateTimeKind.Unspecified)
                Case OleDbType.SmallInt : Return Convert.ToInt16(value, inv)
                Case OleDbType.Integer : Return Convert.ToInt32(value, inv)
                Case OleDbType.UnsignedTinyInt : Return Convert.ToByte(value, inv)
                Case OleDbType.Currency : Return Convert.ToDecimal(value, inv)
                Case Else
                    Return value
            End Select
        End Function

    End Class

End Namespace
