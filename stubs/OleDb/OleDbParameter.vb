' Stand-in for System.Data.OleDb over SQLite (Mono.Data.Sqlite), because the Access (Jet)
' engine cannot run here. Compiled into the program's own assembly.

Namespace Global.System.Data.OleDb

    ' A positional parameter: it binds to the "?" at its index in the command's collection, the
    ' name is not used for binding. Precision and scale given to the constructor are ignored.
    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        ''' <summary>
        ''' Type is never inferred from Value in this stub; it stays VarWChar until set, whereas
        ''' System.Data.OleDb infers it from the assigned Value.
        ''' </summary>
        Private _oleDbType As OleDbType = OleDbType.VarWChar

        Public Sub New(name As String, dataType As OleDbType, size As Integer, srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(parameterName As String, dbType As OleDbType, size As Integer, direction As ParameterDirection,
                       isNullable As Boolean, precision As Byte, scale As Byte, srcColumn As String,
                       srcVersion As DataRowVersion, value As Object)
            Me.ParameterName = parameterName
            OleDbType = dbType
            Me.Size = size
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceColumn = srcColumn
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return _oleDbType
            End Get
            Set(value As OleDbType)
                _oleDbType = value
            End Set
        End Property

        Public Overrides Property ParameterName As String
        Public Overrides Property Value As Object
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Size As Integer
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property SourceColumnNullMapping As Boolean

        ' DbType follows OleDbType; setting it picks the matching OleDbType.
        Public Overrides Property DbType As DbType
            Get
                Select Case _oleDbType
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.DBTimeStamp : Return DbType.DateTime
                    Case OleDbType.DBDate : Return DbType.Date
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.UnsignedTinyInt : Return DbType.Byte
                    Case OleDbType.VarChar : Return DbType.AnsiString
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(value As DbType)
                ' Decimal maps to Currency and any unlisted DbType to VarWChar here, whereas
                ' System.Data.OleDb maps Decimal to OleDbType.Decimal and Double to
                ' OleDbType.Double.
                Select Case value
                    Case DbType.Boolean : _oleDbType = OleDbType.Boolean
                    Case DbType.Currency, DbType.Decimal : _oleDbType = OleDbType.Currency
                    Case DbType.Date : _oleDbType = OleDbType.DBDate
                    Case DbType.DateTime : _oleDbType = OleDbType.DBTimeStamp
                    Case DbType.Int16 : _oleDbType = OleDbType.SmallInt
                    Case DbType.Int32 : _oleDbType = OleDbType.Integer
                    Case DbType.Byte : _oleDbType = OleDbType.UnsignedTinyInt
                    Case DbType.AnsiString : _oleDbType = OleDbType.VarChar
                    Case Else : _oleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _oleDbType = OleDbType.VarWChar
        End Sub

    End Class

End Namespace
