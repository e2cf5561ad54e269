' Part of the stand-in web service (see Program.vb): its SQLite file and files folder.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public NotInheritable Class Store

    Public Shared DataFolder As String
    Public Shared BaseUrl As String
    ''' <summary>
    ''' The folder of PmsServer.exe and the schema files beside it.
    ''' </summary>
    Public Shared ProgramFolder As String = AppDomain.CurrentDomain.BaseDirectory

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Makes pmsserver.db from pmsserver.sql and the files folder when they are missing.
    ''' </summary>
    Public Shared Sub Prepare(folder As String)
        DataFolder = folder
        Directory.CreateDirectory(FilesFolder)
        CreateIfMissing(DatabaseFile, "pmsserver.sql")
    End Sub

    ''' <summary>
    ''' Makes the SQLite file from the schema file of that name beside PmsServer.exe, unless the
    ''' file exists.
    ''' </summary>
    Public Shared Sub CreateIfMissing(databaseFile As String, schemaFileName As String)
        If File.Exists(databaseFile) Then Return
        Using connection As New SqliteConnection("Data Source=" & databaseFile), command = connection.CreateCommand()
            connection.Open()
            command.CommandText = File.ReadAllText(Path.Combine(ProgramFolder, schemaFileName))
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared ReadOnly Property DatabaseFile As String
        Get
            Return Path.Combine(DataFolder, "pmsserver.db")
        End Get
    End Property

    Public Shared ReadOnly Property FilesFolder As String
        Get
            Return Path.Combine(DataFolder, "files")
        End Get
    End Property

    Public Shared Function Open() As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=" & DatabaseFile & ";Default Timeout=30")
        connection.Open()
        Return connection
    End Function

    ''' <summary>
    ''' Runs a query of the SQL Server dialect the clients send (ISNULL) and names the table, as
    ''' XML serialization of a DataTable needs.
    ''' </summary>
    Public Shared Function Query(sql As String, ParamArray values As Object()) As DataTable
        Dim table As New DataTable("Table")
        Using connection = Open(), command = connection.CreateCommand()
            command.CommandText = Regex.Replace(sql, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
            Bind(command, values)
            Using reader = command.ExecuteReader()
                table.Load(reader)
            End Using
        End Using
        Return table
    End Function

    Public Shared Function Execute(sql As String, ParamArray values As Object()) As Integer
        Using connection = Open(), command = connection.CreateCommand()
            command.CommandText = sql
            Bind(command, values)
            Return command.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The values as @p1, @p2, ... in order.
    ''' </summary>
    Private Shared Sub Bind(command As SqliteCommand, values As Object())
        For index = 0 To values.Length - 1
            command.Parameters.AddWithValue("@p" & (index + 1).ToString(), values(index))
        Next
    End Sub
End Class
