' Part of the stand-in web service (see Program.vb): the e-commerce receiver. Each registration's
' uploaded tables live in <data folder>/ecommerce/<reg>/store.db, its upload files and product
' images in the upload/ and images/ folders beside it. Every call that carries an authorisation
' token needs one (the central issuer of this stand-in refuses to issue any).
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web.Services
Imports Mono.Data.Sqlite

Partial Public Class PmsWebService

    Private Const Capabilities As String = "OK|AUTH_TOKEN_V1|TABLE_FILE_V2|TABLE_ATOMIC_V2|TABLE_SCHEMA_V3|TABLE_MERGE_RECOVERY_V4|IMAGE_WHOLE_V2|IMAGE_CHUNK_V2|IMAGE_DOWNLOAD_V1|DATA_AUDIT_V1|SCHEMA_BACKUP_V1"

    <WebMethod>
    Public Function asGetEcommerceUploadCapabilities() As String
        Return Capabilities
    End Function

    ''' <summary>
    ''' A licence verdict: always refused.
    ''' </summary>
    <WebMethod>
    Public Function asIssueEcommerceUploadToken(RegNo As String, Action As String, Resource As String, PayloadSha256 As String) As String
        Return "FAILED|LICENSE|The licence is not active or is not enabled for e-commerce upload."
    End Function

    <WebMethod>
    Public Function asGetEcommTableList() As DataTable
        Return Store.Query("SELECT TableName, UniqueFields FROM EcommTableList ORDER BY rowid")
    End Function

    ''' <summary>
    ''' Writes one chunk of an upload file at its offset; OK|COMPLETE once the file has its total
    ''' length and hash.
    ''' </summary>
    <WebMethod>
    Public Function asUploadEcommerceFileOnServerV2(asFileName As String, buffer As Byte(), Offset As Long, TotalLength As Long, asRegNo As String, sha256 As String, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Return "FAILED|AUTH|Upload authorization is missing."
        Return WriteChunk(Path.Combine(TenantFolder(asRegNo, "upload"), SafeName(asFileName)), buffer, Offset, TotalLength, sha256)
    End Function

    ''' <summary>
    ''' Merges the rows of the uploaded PMSUP3 files into the registration's table on the key
    ''' fields of PrimaryFieldCopaireText (a.[KEY] = b.[KEY] ...), in one transaction;
    ''' ReplaceExistingData replaces the table's rows. FAILED|SCHEMA| when a column does not fit
    ''' and AllowSchemaRecovery is off.
    ''' </summary>
    <WebMethod>
    Public Function asUpdateEcommerceTableAtomic(RegNo As String, asFileNames As String, TableName As String, PrimaryFieldCopaireText As String, FieldsNameToInsert As String, FieldValueToInsert As String, UpdateFieldsStructure As String, WebMno As String, ReplaceExistingData As Boolean, AllowSchemaRecovery As Boolean, payloadSha256 As String, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Return "FAILED|AUTH|Upload authorization is missing."
        Dim table As String = SafeName(TableName).ToUpperInvariant()
        Dim files As New List(Of String)()
        For Each name As String In If(asFileNames, "").Split(ControlChars.Lf)
            If name.Trim() <> "" Then files.Add(Path.Combine(TenantFolder(RegNo, "upload"), SafeName(name.Trim())))
        Next
        If files.Count = 0 OrElse Not files.All(AddressOf File.Exists) Then Return "FAILED|VALIDATION|An upload file is missing on the receiver."
        If Not String.Equals(PayloadHash(files), payloadSha256, StringComparison.OrdinalIgnoreCase) Then Return "FAILED|VALIDATION|The payload hash does not match the uploaded files."

        Dim columns As List(Of String()) = Nothing
        Dim rows As New List(Of String())()
        For Each file As String In files
            Dim lines = IO.File.ReadAllLines(file, New UTF8Encoding(False)).Where(Function(l) l <> "").ToList()
            If lines.Count = 0 OrElse Not lines(0).StartsWith("PMSUP3|") Then Return "FAILED|VALIDATION|" & Path.GetFileName(file) & " is not a PMSUP3 file."
            columns = lines(0).Split("|"c).Skip(1).Select(Function(d) Decode(d).Split(ControlChars.Tab)).ToList()
            rows.AddRange(lines.Skip(1).Select(Function(l) l.Split("|"c)))
        Next
        Dim keys As List(Of String) = Regex.Matches(If(PrimaryFieldCopaireText, ""), "a\.\[([^\]]+)\]").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()

        Using connection = OpenTenant(RegNo), transaction = connection.BeginTransaction()
            Dim existing As List(Of String) = TableColumns(connection, table)
            If existing.Count = 0 Then
                Execute(connection, "CREATE TABLE [" & table & "] (" & String.Join(", ", columns.Select(Function(c) "[" & c(0) & "] " & SqlType(c(1))).ToArray()) & ")")
            Else
                For Each column As String() In columns
                    If existing.Contains(column(0), StringComparer.OrdinalIgnoreCase) Then Continue For
                    If Not AllowSchemaRecovery Then Return "FAILED|SCHEMA|" & table & "|Column " & column(0) & " is not on the receiver."
                    Execute(connection, "ALTER TABLE [" & table & "] ADD COLUMN [" & column(0) & "] " & SqlType(column(1)))
                Next
            End If
            If ReplaceExistingData OrElse keys.Count = 0 Then Execute(connection, "DELETE FROM [" & table & "]")
            Dim seen As New HashSet(Of String)(StringComparer.Ordinal)
            For Each row As String() In rows
                Dim values As Object() = columns.Select(Function(c, i) ToValue(row(i), c(1))).ToArray()
                Dim keyText As String = String.Join(ChrW(0), keys.Select(Function(k) Convert.ToString(values(columns.FindIndex(Function(c) String.Equals(c(0), k, StringComparison.OrdinalIgnoreCase))), CultureInfo.InvariantCulture)).ToArray())
                If keys.Count > 0 AndAlso Not seen.Add(keyText) Then Return "FAILED|DATA|" & table & "|The upload holds two rows with the same key."
                Dim keyFilter As String = String.Join(" AND ", keys.Select(Function(k, i) "[" & k & "]=@k" & i.ToString()).ToArray())
                Dim updated As Integer = 0
                If keys.Count > 0 Then
                    Using command = connection.CreateCommand()
                        command.CommandText = "UPDATE [" & table & "] SET " & String.Join(", ", columns.Select(Function(c, i) "[" & c(0) & "]=@v" & i.ToString()).ToArray()) & " WHERE " & keyFilter
                        AddValues(command, values, keys, columns)
                        updated = command.ExecuteNonQuery()
                    End Using
                End If
                If updated = 0 Then
                    Using command = connection.CreateCommand()
                        command.CommandText = "INSERT INTO [" & table & "] (" & String.Join(", ", columns.Select(Function(c) "[" & c(0) & "]").ToArray()) & ") VALUES (" & String.Join(", ", columns.Select(Function(c, i) "@v" & i.ToString()).ToArray()) & ")"
                        AddValues(command, values, keys, columns)
                        command.ExecuteNonQuery()
                    End Using
                End If
            Next
            transaction.Commit()
        End Using
        For Each file As String In files
            IO.File.Delete(file)
        Next
        Return "OK"
    End Function

    ''' <summary>
    ''' PMSIMG2 lines (name in Base64, length, SHA-256, uploaded, client and server write ticks,
    ''' protocol) of the registration's stored product images.
    ''' </summary>
    <WebMethod>
    Public Function asGetEcommerceProductImageInventory(asRegNo As String, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Throw New UnauthorizedAccessException("Image inventory authorization is missing.")
        Return ImageInventory(asRegNo, Nothing)
    End Function

    <WebMethod>
    Public Function asUploadEcommerceProductImageWhole(asFileName As String, buffer As Byte(), asRegNo As String, sha256 As String, clientLastWriteUtcTicks As Long, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Return "FAILED|AUTH|Image authorization is missing."
        If buffer Is Nothing OrElse Not String.Equals(Sha256Hex(buffer), sha256, StringComparison.OrdinalIgnoreCase) Then Return "FAILED|VALIDATION|The image hash does not match."
        File.WriteAllBytes(Path.Combine(TenantFolder(asRegNo, "images"), SafeName(asFileName)), buffer)
        RecordImage(asRegNo, asFileName, buffer.Length, sha256, clientLastWriteUtcTicks, "whole-v2")
        Return "OK"
    End Function

    <WebMethod>
    Public Function asUploadEcommerceProductImageChunkV2(asFileName As String, buffer As Byte(), offset As Long, totalLength As Long, asRegNo As String, sha256 As String, clientLastWriteUtcTicks As Long, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Return "FAILED|AUTH|Image authorization is missing."
        Dim result As String = WriteChunk(Path.Combine(TenantFolder(asRegNo, "images"), SafeName(asFileName)), buffer, offset, totalLength, sha256)
        If result = "OK|COMPLETE" Then RecordImage(asRegNo, asFileName, totalLength, sha256, clientLastWriteUtcTicks, "chunk-v2")
        Return result
    End Function

    <WebMethod>
    Public Function asGetEcommerceProductImageInfo(asFileName As String, asRegNo As String, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Throw New UnauthorizedAccessException("Image authorization is missing.")
        Return ImageInventory(asRegNo, asFileName)
    End Function

    <WebMethod>
    Public Function asDownloadEcommerceProductImage(asFileName As String, asRegNo As String, sha256 As String, authorizationToken As String) As Byte()
        If Not Authorized(authorizationToken) Then Throw New UnauthorizedAccessException("Image authorization is missing.")
        Dim content As Byte() = File.ReadAllBytes(Path.Combine(TenantFolder(asRegNo, "images"), SafeName(asFileName)))
        If Not String.Equals(Sha256Hex(content), sha256, StringComparison.OrdinalIgnoreCase) Then Throw New InvalidOperationException("The stored image does not have the hash asked for.")
        Return content
    End Function

    ''' <summary>
    ''' PMSAUD1 over the stored rows of the table: the sorted row hashes of the named fields,
    ''' hashed as the program's EcommerceUploadDataAudit hashes its local rows.
    ''' </summary>
    <WebMethod>
    Public Function asGetEcommerceUploadDataAudit(asRegNo As String, tableName As String, fieldNames As String, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Throw New UnauthorizedAccessException("Audit authorization is missing.")
        Dim fields As String() = fieldNames.Split(ControlChars.Lf)
        Dim table As New DataTable()
        Using connection = OpenTenant(asRegNo), command = connection.CreateCommand()
            command.CommandText = "SELECT " & String.Join(",", fields.Select(Function(f) "[" & SafeName(f) & "]").ToArray()) & " FROM [" & SafeName(tableName).ToUpperInvariant() & "]"
            Using reader = command.ExecuteReader()
                table.Load(reader)
            End Using
        End Using
        Dim hashes As New List(Of String)()
        For Each row As DataRow In table.Rows
            Dim content As New StringBuilder()
            For index As Integer = 0 To fields.Length - 1
                If row.IsNull(index) Then
                    content.Append("N;")
                Else
                    Dim value As String = Canonical(row(index))
                    content.Append("V"c).Append(value.Length.ToString(CultureInfo.InvariantCulture)).Append(":"c).Append(value).Append(";"c)
                End If
            Next
            hashes.Add(Sha256Hex(New UTF8Encoding(False).GetBytes(content.ToString())))
        Next
        hashes.Sort(StringComparer.Ordinal)
        Dim audit As New StringBuilder("PMSAUD1")
        audit.Append(ControlChars.Lf).Append(fields.Length.ToString(CultureInfo.InvariantCulture)).Append(ControlChars.Lf)
        For Each hash As String In hashes
            audit.Append(hash).Append(ControlChars.Lf)
        Next
        Return "PMSAUD1" & vbTab & hashes.Count.ToString(CultureInfo.InvariantCulture) & vbTab & fields.Length.ToString(CultureInfo.InvariantCulture) & vbTab & Sha256Hex(New UTF8Encoding(False).GetBytes(audit.ToString()))
    End Function

    Private Shared ReadOnly ServerOwnedTables As String() = {"WebCustomer", "OnlineOrder", "OnlineOrderDetail", "tblMoney", "tblMoneyDetail"}

    ''' <summary>
    ''' The server-owned tables that hold rows of the registration (SchemaName, TableName, RowCount).
    ''' </summary>
    <WebMethod>
    Public Function asListNonUploadableTenantBackupTables(RegNo As String, authorizationToken As String) As DataTable
        If Not Authorized(authorizationToken) Then Throw New UnauthorizedAccessException("Backup authorization is missing.")
        Dim list As New DataTable("Tables")
        list.Columns.Add("SchemaName", GetType(String))
        list.Columns.Add("TableName", GetType(String))
        list.Columns.Add("RowCount", GetType(Long))
        For Each name As String In ServerOwnedTables
            list.Rows.Add("dbo", name, Convert.ToInt64(Store.Query("SELECT COUNT(*) FROM [" & name & "] WHERE regno=@p1", RegNo).Rows(0)(0)))
        Next
        Return list
    End Function

    ''' <summary>
    ''' A PMSNBK1 envelope: the table's rows of the registration as DataSet XML with its schema.
    ''' </summary>
    <WebMethod>
    Public Function asDownloadNonUploadableTenantTableBackup(RegNo As String, schemaName As String, tableName As String, authorizationToken As String) As Byte()
        If Not Authorized(authorizationToken) OrElse Not ServerOwnedTables.Contains(tableName) Then Throw New UnauthorizedAccessException("Backup authorization is missing.")
        Dim rows As DataTable = Store.Query("SELECT * FROM [" & tableName & "] WHERE regno=@p1", RegNo)
        rows.TableName = tableName
        Dim data As New DataSet("Backup")
        data.Tables.Add(rows)
        Dim payload As Byte()
        Using buffer As New MemoryStream()
            data.WriteXml(buffer, XmlWriteMode.WriteSchema)
            payload = buffer.ToArray()
        End Using
        Using envelope As New MemoryStream(), writer As New BinaryWriter(envelope, New UTF8Encoding(False))
            writer.Write("PMSNBK1")
            writer.Write(1)
            writer.Write(schemaName)
            writer.Write(tableName)
            writer.Write(DateTime.UtcNow.Ticks)
            writer.Write(CLng(rows.Rows.Count))
            writer.Write(rows.Columns.Count)
            writer.Write(Sha256Hex(payload))
            writer.Write(CLng(payload.Length))
            writer.Write(payload)
            writer.Flush()
            Return envelope.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The server-owned schema of this stand-in never needs repair.
    ''' </summary>
    <WebMethod>
    Public Function asRepairNonUploadableTenantSchema(RegNo As String, backupManifestSha256 As String, authorizationToken As String) As String
        If Not Authorized(authorizationToken) Then Return "FAILED|AUTH|Repair authorization is missing."
        Return "OK|NO_REPAIR_NEEDED"
    End Function

    Private Shared Function Authorized(token As String) As Boolean
        Return token IsNot Nothing AndAlso token.StartsWith("PMSAUTH1.", StringComparison.Ordinal)
    End Function

    Private Shared Function SafeName(name As String) As String
        Dim value As String = If(name, "").Trim()
        If value = "" OrElse value <> Path.GetFileName(value) OrElse value.StartsWith(".") Then Throw New ArgumentException("The name is unsafe.")
        Return value
    End Function

    Private Shared Function TenantFolder(regNo As String, part As String) As String
        Dim folder As String = Path.Combine(Store.DataFolder, "ecommerce", SafeName(regNo), part)
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Function OpenTenant(regNo As String) As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=" & Path.Combine(TenantFolder(regNo, ""), "store.db") & ";Default Timeout=30")
        connection.Open()
        Execute(connection, "CREATE TABLE IF NOT EXISTS ProductImage (name varchar(240) PRIMARY KEY, length bigint, sha256 varchar(64), uploadedticks bigint, clientticks bigint, serverticks bigint, protocol varchar(32))")
        Return connection
    End Function

    Private Shared Sub Execute(connection As SqliteConnection, sql As String)
        Using command = connection.CreateCommand()
            command.CommandText = sql
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function TableColumns(connection As SqliteConnection, table As String) As List(Of String)
        Dim names As New List(Of String)()
        Using command = connection.CreateCommand()
            command.CommandText = "PRAGMA table_info([" & table & "])"
            Using reader = command.ExecuteReader()
                While reader.Read()
                    names.Add(Convert.ToString(reader("name")))
                End While
            End Using
        End Using
        Return names
    End Function

    Private Shared Sub AddValues(command As SqliteCommand, values As Object(), keys As List(Of String), columns As List(Of String()))
        For index As Integer = 0 To values.Length - 1
            command.Parameters.AddWithValue("@v" & index.ToString(), values(index))
        Next
        For index As Integer = 0 To keys.Count - 1
            Dim column As Integer = columns.FindIndex(Function(c) String.Equals(c(0), keys(index), StringComparison.OrdinalIgnoreCase))
            command.Parameters.AddWithValue("@k" & index.ToString(), values(column))
        Next
    End Sub

    Private Shared Function Decode(field As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(field))
    End Function

    Private Shared Function SqlType(code As String) As String
        Select Case code
            Case "STRING", "CHAR", "GUID", "TIMESPAN", "DATETIMEOFFSET" : Return "text"
            Case "BOOLEAN" : Return "bit"
            Case "BYTE", "SBYTE", "INT16", "UINT16", "INT32" : Return "int"
            Case "UINT32", "INT64", "UINT64" : Return "bigint"
            Case "SINGLE", "DOUBLE" : Return "double"
            Case "DECIMAL" : Return "decimal"
            Case "DATETIME" : Return "datetime"
            Case "BYTES" : Return "blob"
            Case Else : Return "text"
        End Select
    End Function

    Private Shared Function ToValue(field As String, code As String) As Object
        If field = "~" Then Return DBNull.Value
        Dim text As String = Decode(field)
        Select Case code
            Case "BOOLEAN" : Return text = "1"
            Case "BYTE", "SBYTE", "INT16", "UINT16", "INT32", "UINT32", "INT64", "UINT64" : Return Long.Parse(text, CultureInfo.InvariantCulture)
            Case "SINGLE", "DOUBLE" : Return Double.Parse(text, CultureInfo.InvariantCulture)
            Case "DECIMAL" : Return Decimal.Parse(text, CultureInfo.InvariantCulture)
            Case "DATETIME" : Return DateTime.Parse(text, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
            Case "BYTES" : Return Convert.FromBase64String(text)
            Case Else : Return text
        End Select
    End Function

    Private Shared Function Canonical(value As Object) As String
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        If TypeOf value Is DateTime Then Return DirectCast(value, DateTime).ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf value Is Byte() Then Return Convert.ToBase64String(DirectCast(value, Byte()))
        Select Case Convert.GetTypeCode(value)
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Single, TypeCode.Double
                Return Convert.ToDecimal(value, CultureInfo.InvariantCulture).ToString("G29", CultureInfo.InvariantCulture)
            Case Else
                Return Convert.ToString(value, CultureInfo.InvariantCulture).TrimEnd()
        End Select
    End Function

    Private Shared Function WriteChunk(file As String, buffer As Byte(), offset As Long, totalLength As Long, sha256 As String) As String
        If buffer Is Nothing OrElse offset < 0 OrElse offset + buffer.Length > totalLength Then Return "FAILED|VALIDATION|The chunk does not fit the file."
        WriteAt(file, buffer, offset)
        If offset + buffer.Length < totalLength Then Return "OK|PARTIAL"
        If Not String.Equals(Sha256Hex(IO.File.ReadAllBytes(file)), sha256, StringComparison.OrdinalIgnoreCase) Then Return "FAILED|VALIDATION|The file hash does not match."
        Return "OK|COMPLETE"
    End Function

    ''' <summary>
    ''' Writes one chunk of an upload at its offset; the first chunk starts the file anew.
    ''' </summary>
    Private Shared Sub WriteAt(file As String, buffer As Byte(), offset As Long)
        Using stream As New FileStream(file, If(offset = 0, FileMode.Create, FileMode.OpenOrCreate), FileAccess.Write)
            stream.Position = offset
            stream.Write(buffer, 0, buffer.Length)
        End Using
    End Sub

    Private Shared Function PayloadHash(files As List(Of String)) As String
        Dim canonical As New StringBuilder("PMSDAT1" & vbLf)
        For Each file As String In files
            Dim content As Byte() = IO.File.ReadAllBytes(file)
            canonical.Append(Path.GetFileName(file)).Append(vbTab).Append(content.Length.ToString(CultureInfo.InvariantCulture)).Append(vbTab).Append(Sha256Hex(content)).Append(vbLf)
        Next
        Return Sha256Hex(New UTF8Encoding(False).GetBytes(canonical.ToString()))
    End Function

    Private Shared Sub RecordImage(regNo As String, name As String, length As Long, sha256 As String, clientTicks As Long, protocol As String)
        Using connection = OpenTenant(regNo), command = connection.CreateCommand()
            command.CommandText = "INSERT OR REPLACE INTO ProductImage VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7)"
            command.Parameters.AddWithValue("@p1", SafeName(name))
            command.Parameters.AddWithValue("@p2", length)
            command.Parameters.AddWithValue("@p3", sha256.ToLowerInvariant())
            command.Parameters.AddWithValue("@p4", DateTime.UtcNow.Ticks)
            command.Parameters.AddWithValue("@p5", clientTicks)
            command.Parameters.AddWithValue("@p6", DateTime.UtcNow.Ticks)
            command.Parameters.AddWithValue("@p7", protocol)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function ImageInventory(regNo As String, onlyName As String) As String
        Dim lines As New List(Of String)()
        Using connection = OpenTenant(regNo), command = connection.CreateCommand()
            command.CommandText = "SELECT * FROM ProductImage WHERE @p1 IS NULL OR name=@p1 ORDER BY name"
            command.Parameters.AddWithValue("@p1", If(onlyName Is Nothing, CObj(DBNull.Value), SafeName(onlyName)))
            Using reader = command.ExecuteReader()
                While reader.Read()
                    lines.Add(String.Join(vbTab, New String() {"PMSIMG2", Convert.ToBase64String(New UTF8Encoding(False).GetBytes(Convert.ToString(reader("name")))),
                        Convert.ToString(reader("length"), CultureInfo.InvariantCulture), Convert.ToString(reader("sha256")), Convert.ToString(reader("uploadedticks"), CultureInfo.InvariantCulture),
                        Convert.ToString(reader("clientticks"), CultureInfo.InvariantCulture), Convert.ToString(reader("serverticks"), CultureInfo.InvariantCulture), Convert.ToString(reader("protocol"))}))
                End While
            End Using
        End Using
        Return String.Join(vbLf, lines.ToArray())
    End Function

    Private Shared Function Sha256Hex(content As Byte()) As String
        Using sha As SHA256 = SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(content)).Replace("-", "").ToLowerInvariant()
        End Using
    End Function

End Class
