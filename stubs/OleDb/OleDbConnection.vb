' Stand-in for System.Data.OleDb with the Access engine (ACE OLEDB 12.0), which Mono lacks: the
' file named by Data Source is an SQLite file, opened through Mono.Data.Sqlite. A Provider=SQLOLEDB
' string (the licence's remote SQL Server database) maps the same way. Built only off Windows.
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = If(connectionString, "")
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection string cannot be changed while the connection is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' The database file: Data Source, with the Windows path separators of the code turned into
        ''' this machine's.
        ''' </summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = _connectionString
                Dim value As Object = Nothing
                If Not builder.TryGetValue("Data Source", value) Then Return ""
                Return Convert.ToString(value, CultureInfo.InvariantCulture).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed value even while the connection is closed. The real
                ' OleDbConnection reads the version from the provider and throws
                ' InvalidOperationException when the connection is closed.
                Return "12.0"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                If State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
                Return _inner
            End Get
        End Property

        ''' <summary>
        ''' Fails, as Access does, when the file does not exist or the connection is already open.
        ''' </summary>
        Public Overrides Sub Open()
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            If file = "" OrElse Not IO.File.Exists(file) Then
                ' A missing file raises InvalidOperationException here. With the Access provider,
                ' the real class raises OleDbException.
                Throw New InvalidOperationException("Could not find file '" & file & "'.")
            End If
            AccessSql.RegisterFunctions()
            ' Only Data Source reaches SQLite. The Provider and the Jet OLEDB:Database Password in
            ' the connection string are ignored, so a wrong password does not make Open fail as it
            ' would with the real provider.
            Dim connection As New SqliteConnection("Data Source=" & file & ";FailIfMissing=True;Default Timeout=30")
            connection.Open()
            Using pragma As SqliteCommand = connection.CreateCommand()
                pragma.CommandText = "PRAGMA busy_timeout=30000"
                pragma.ExecuteNonQuery()
            End Using
            _inner = connection
        End Sub

        Public Overrides Sub Close()
            If _inner IsNot Nothing Then
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Nothing to release: Close already closes the file, as no connection is pooled here.
        ''' </summary>
        Public Shared Sub ReleaseObjectPool()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, Inner.BeginTransaction())
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored and SQLite's default transaction is started.
        ''' The real class passes the level on to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>
        ''' OleDbSchemaGuid.Tables: TABLE_NAME and TABLE_TYPE ("TABLE" or "VIEW") of the file's own
        ''' tables, filtered by the name (index 2) and type (index 3) restrictions.
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            ' Any schema other than Tables throws NotSupportedException here, whereas the real
            ' class answers many OleDbSchemaGuid rowsets. Catalog, schema and description come
            ' back as DBNull.
            If schema <> OleDbSchemaGuid.Tables Then Throw New NotSupportedException("Only OleDbSchemaGuid.Tables is supported.")
            Dim result As New DataTable("Tables")
            For Each name As String In New String() {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE", "DESCRIPTION"}
                result.Columns.Add(name, GetType(String))
            Next
            Dim tableType As String = RestrictionAt(restrictions, 3)
            For Each table As KeyValuePair(Of String, String) In OwnTables(RestrictionAt(restrictions, 2))
                If tableType IsNot Nothing AndAlso Not String.Equals(table.Value, tableType, StringComparison.OrdinalIgnoreCase) Then Continue For
                result.Rows.Add(DBNull.Value, DBNull.Value, table.Key, table.Value, DBNull.Value)
            Next
            Return result
        End Function

        ''' <summary>
        ''' The file's own tables and views by name, each with its type ("TABLE" or "VIEW"); only
        ''' the one named when a name is given.
        ''' </summary>
        Private Function OwnTables(wanted As String) As List(Of KeyValuePair(Of String, String))
            Dim tables As New List(Of KeyValuePair(Of String, String))()
            Using command As SqliteCommand = Inner.CreateCommand()
                command.CommandText = "SELECT name, type FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' ORDER BY name"
                Using reader As SqliteDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim name As String = reader.GetString(0)
                        If wanted Is Nothing OrElse String.Equals(name, wanted, StringComparison.OrdinalIgnoreCase) Then
                            tables.Add(New KeyValuePair(Of String, String)(name, reader.GetString(1).ToUpperInvariant()))
                        End If
                    End While
                End Using
            End Using
            Return tables
        End Function

        ''' <summary>
        ''' "Columns": TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION, IS_NULLABLE,
        ''' CHARACTER_MAXIMUM_LENGTH and the OLE DB type code DATA_TYPE (130 text, 3 Long, 5 Double,
        ''' 6 Currency, 7 Date/Time, 11 Yes/No, ...) of the tables named by restriction index 2, or
        ''' of all tables, column by column in table order.
        ''' </summary>
        Public Overrides Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            ' Only the Columns collection is answered, and any other name throws
            ' NotSupportedException. The real GetSchema also serves MetaDataCollections, Tables,
            ' Indexes and others. DATA_TYPE is mapped from SQLite's declared column type by
            ' OleDbTypeCode, not reported by a provider.
            If Not String.Equals(collectionName, "Columns", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("Only the Columns schema collection is supported.")
            End If
            Dim result As New DataTable("Columns")
            For Each name As String In New String() {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "COLUMN_NAME"}
                result.Columns.Add(name, GetType(String))
            Next
            result.Columns.Add("ORDINAL_POSITION", GetType(Long))
            result.Columns.Add("IS_NULLABLE", GetType(Boolean))
            result.Columns.Add("DATA_TYPE", GetType(Integer))
            result.Columns.Add("CHARACTER_MAXIMUM_LENGTH", GetType(Long))
            For Each table As String In OwnTables(RestrictionAt(restrictionValues, 2)).Select(Function(t) t.Key)
                Using command As SqliteCommand = Inner.CreateCommand()
                    command.CommandText = "PRAGMA table_info([" & table & "])"
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        While reader.Read()
                            Dim declared As String = Convert.ToString(reader("type"), CultureInfo.InvariantCulture)
                            Dim length As Object = DBNull.Value
                            Dim code As Integer = OleDbTypeCode(declared, length)
                            result.Rows.Add(DBNull.Value, DBNull.Value, table, Convert.ToString(reader("name"), CultureInfo.InvariantCulture),
                                            Convert.ToInt64(reader("cid"), CultureInfo.InvariantCulture) + 1,
                                            Convert.ToInt64(reader("notnull"), CultureInfo.InvariantCulture) = 0, code, length)
                        End While
                    End Using
                End Using
            Next
            Return result
        End Function

        ''' <summary>
        ''' The declared type is matched against Access and SQL names, and a size such as
        ''' "varchar(50)" sets length to 50. Text, memo and longtext without a size get length 0,
        ''' and any unknown name falls back to WChar.
        ''' </summary>
        Private Shared Function OleDbTypeCode(declared As String, ByRef length As Object) As Integer
            Dim name As String = declared.ToLowerInvariant()
            Dim size As Integer = name.IndexOf("("c)
            If size > 0 Then
                Dim digits As String = name.Substring(size + 1).TrimEnd(")"c).Split(","c)(0).Trim()
                Dim parsed As Long
                If Long.TryParse(digits, parsed) Then length = parsed
                name = name.Substring(0, size).Trim()
            End If
            Select Case name
                Case "varchar", "nvarchar", "char", "nchar", "text", "memo", "longtext", "string", ""
                    If Convert.IsDBNull(length) AndAlso (name = "text" OrElse name = "memo" OrElse name = "longtext") Then length = 0L
                    Return OleDbType.WChar
                Case "int", "integer", "long", "counter", "autoincrement"
                    Return OleDbType.Integer
                Case "smallint", "short"
                    Return OleDbType.SmallInt
                Case "tinyint", "byte"
                    Return OleDbType.UnsignedTinyInt
                Case "double", "float", "real"
                    Return OleDbType.Double
                Case "single"
                    Return OleDbType.Single
                Case "money", "currency"
                    Return OleDbType.Currency
                Case "decimal", "numeric"
                    Return OleDbType.Numeric
                Case "datetime", "date", "time", "timestamp"
                    Return OleDbType.Date
                Case "bit", "bool", "boolean", "yesno"
                    Return OleDbType.Boolean
                Case "blob", "binary", "varbinary", "image", "longbinary"
                    Return OleDbType.Binary
                Case Else
                    Return OleDbType.WChar
            End Select
        End Function

        Private Shared Function RestrictionAt(restrictions As Object(), index As Integer) As String
            If restrictions Is Nothing OrElse restrictions.Length <= index OrElse restrictions(index) Is Nothing OrElse Convert.IsDBNull(restrictions(index)) Then Return Nothing
            Return Convert.ToString(restrictions(index), CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(connection As OleDbConnection, inner As SqliteTransaction)
            _connection = connection
            Me.Inner = inner
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")

        Private Sub New()
        End Sub
    End Class

    Public NotInheritable Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property Provider As String
            Get
                Dim value As Object = Nothing
                If TryGetValue("Provider", value) Then Return Convert.ToString(value, CultureInfo.InvariantCulture)
                Return ""
            End Get
            Set(value As String)
                Me("Provider") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' OLE DB type codes, as DATA_TYPE of GetSchema("Columns") gives them.
    ''' </summary>
    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        UnsignedTinyInt = 17
        BigInt = 20
        Binary = 128
        WChar = 130
        Numeric = 131
        VarWChar = 202
        LongVarWChar = 203
    End Enum

End Namespace
