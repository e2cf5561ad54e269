' Reads and writes a schema stamp for each marker name in PARAMETER2 through OleDb, so a schema
' check can be skipped when the stored stamp already equals the current one. A caller asks
' RequiresCheck, runs its check when that returns True, then calls RecordSuccess to store the
' stamp. Each call opens its own connection, and both database entry points validate their
' arguments before connecting.
Imports System.Data.OleDb

Public NotInheritable Class EcommerceSchemaStampStore
    Private Sub New()
    End Sub

    Public Shared Function RequiresCheck(connectionString As String, markerName As String, currentStamp As String) As Boolean
        ValidateValues(connectionString, markerName, currentStamp)

        Using connection As New OleDbConnection(connectionString)
            connection.Open()
            ' OleDb binds ? placeholders by position, so the single parameter fills the marker
            ' name in the WHERE clause.
            Using command As New OleDbCommand("SELECT FILEDVALUE2 FROM PARAMETER2 WHERE FIELDNAME1=?", connection)
                command.Parameters.Add("@markerName", OleDbType.VarWChar, 50).Value = markerName
                Using reader As OleDbDataReader = command.ExecuteReader()
                    ' A missing marker row means no stamp was ever recorded, so a check is
                    ' required.
                    If reader.Read() = False Then Return True

                    Dim storedStamp As String = String.Empty
                    If reader.IsDBNull(0) = False Then
                        storedStamp = Convert.ToString(reader(0)).Trim()
                    End If
                    Return RequiresCheck(storedStamp, currentStamp)
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The comparison is ordinal and case-sensitive, and only the stored value is trimmed. A blank
    ''' stored stamp always requires a check. For example, stored "v7 " against current "v7" returns
    ''' False, but against "V7" it returns True.
    ''' </summary>
    Public Shared Function RequiresCheck(storedStamp As String, currentStamp As String) As Boolean
        If String.IsNullOrWhiteSpace(currentStamp) Then
            Throw New ArgumentException("Current schema stamp is required.", "currentStamp")
        End If
        Return String.IsNullOrWhiteSpace(storedStamp) OrElse
               Not String.Equals(storedStamp.Trim(), currentStamp, StringComparison.Ordinal)
    End Function

    Public Shared Sub RecordSuccess(connectionString As String, markerName As String, currentStamp As String)
        ValidateValues(connectionString, markerName, currentStamp)

        Using connection As New OleDbConnection(connectionString)
            connection.Open()
            ' The row is updated first and inserted only when no row matched, so repeated
            ' successes keep one row per marker. Parameters are added in the same order as the ?
            ' placeholders because OleDb ignores their names.
            Using updateCommand As New OleDbCommand(
                "UPDATE PARAMETER2 SET FIELDVALUE1=0, FILEDVALUE2=? WHERE FIELDNAME1=?",
                connection)
                updateCommand.Parameters.Add("@stamp", OleDbType.VarWChar, 100).Value = currentStamp
                updateCommand.Parameters.Add("@markerName", OleDbType.VarWChar, 50).Value = markerName
                Dim affectedRows As Integer = updateCommand.ExecuteNonQuery()
                If affectedRows = 0 Then
                    Using insertCommand As New OleDbCommand(
                        "INSERT INTO PARAMETER2 (FIELDNAME1, FIELDVALUE1, FILEDVALUE2) VALUES (?, 0, ?)",
                        connection)
                        insertCommand.Parameters.Add("@markerName", OleDbType.VarWChar, 50).Value = markerName
                        insertCommand.Parameters.Add("@stamp", OleDbType.VarWChar, 100).Value = currentStamp
                        insertCommand.ExecuteNonQuery()
                    End Using
                End If
            End Using
        End Using
    End Sub

    Private Shared Sub ValidateValues(connectionString As String, markerName As String, currentStamp As String)
        If String.IsNullOrWhiteSpace(connectionString) Then
            Throw New ArgumentException("Database connection is required.", "connectionString")
        End If
        ' The 50 and 100 character limits match the sizes given to the marker and stamp
        ' parameters.
        If String.IsNullOrWhiteSpace(markerName) OrElse markerName.Length > 50 Then
            Throw New ArgumentException("Schema marker name is required.", "markerName")
        End If
        If String.IsNullOrWhiteSpace(currentStamp) OrElse currentStamp.Length > 100 Then
            Throw New ArgumentException("Current schema stamp is required.", "currentStamp")
        End If
    End Sub
End Class
