' Computes and compares content digests of upload tables, and holds the outcome of a schema
' maintenance run. ParseUploadFieldNames turns a comma-separated column list into validated names.
' ComputeLocal reads those columns from a local OleDb table and keeps only the rows that
' IsPmsOwnedRow accepts. It hashes each kept row from canonical field text, sorts the hashes and
' hashes them again into one digest. Matches then compares that local result with a result from
' the receiver. SerializeFieldNames and ComputePayloadSha256 give a stable text form and hash of
' the field list itself.
Imports System.Collections.Generic
Imports System.Data
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Immutable record of one maintenance run; unless the caller says otherwise, the backup counts as
''' verified and not reused.
''' </summary>
Public NotInheritable Class EcommerceServerSchemaMaintenanceResult
    Public ReadOnly BackupFolder As String
    Public ReadOnly ManifestPath As String
    Public ReadOnly ManifestSha256 As String
    Public ReadOnly TableCount As Integer
    Public ReadOnly TotalRows As Long
    Public ReadOnly RepairResult As String
    Public ReadOnly BackupVerified As Boolean
    Public ReadOnly BackupReused As Boolean

    Public Sub New(backupFolder As String, manifestPath As String, manifestSha256 As String, tableCount As Integer, totalRows As Long, repairResult As String, Optional backupVerified As Boolean = True, Optional backupReused As Boolean = False)
        Me.BackupFolder = backupFolder
        Me.ManifestPath = manifestPath
        Me.ManifestSha256 = manifestSha256
        Me.TableCount = tableCount
        Me.TotalRows = totalRows
        Me.RepairResult = repairResult
        Me.BackupVerified = backupVerified
        Me.BackupReused = backupReused
    End Sub
End Class

Public NotInheritable Class EcommerceUploadDataAudit
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Tokens are trimmed and stripped of square brackets, and empty tokens are dropped, so "
    ''' [Name], code ,," yields Name and code.
    ''' </summary>
    Public Shared Function ParseUploadFieldNames(tableName As String, fieldsNameToInsert As String) As IList(Of String)
        If String.IsNullOrWhiteSpace(tableName) Then Throw New ArgumentException("Table name is required.", "tableName")
        If String.IsNullOrWhiteSpace(fieldsNameToInsert) Then Throw New ArgumentException("Upload field list is required.", "fieldsNameToInsert")

        Dim fields As New List(Of String)()
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each token As String In fieldsNameToInsert.Split(","c)
            Dim fieldName As String = token.Trim().Trim("["c, "]"c)
            If fieldName = "" Then Continue For
            ' The company upload field list may contain rdlog; it is intentionally left out of the audit.
            If String.Equals(tableName, "company", StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(fieldName, "rdlog", StringComparison.OrdinalIgnoreCase) Then Continue For
            ' Validation runs before the duplicate check, so a malformed name fails as unsafe
            ' rather than as a duplicate.
            ValidateIdentifier(fieldName)
            ' The set ignores case, so "Name" followed by "name" is rejected as a duplicate.
            If Not seen.Add(fieldName) Then Throw New ArgumentException("Upload field list contains a duplicate column.", "fieldsNameToInsert")
            fields.Add(fieldName)
        Next

        ' Rejects a list that ends up empty after filtering, such as a company list of only rdlog,
        ' and any list above 500 columns.
        If fields.Count = 0 OrElse fields.Count > 500 Then Throw New ArgumentException("Upload audit field count is invalid.", "fieldsNameToInsert")
        Return fields.AsReadOnly()
    End Function

    ''' <summary>
    ''' Field order is kept, and names are joined with line feeds, so the same list in a different
    ''' order gives a different string and hash.
    ''' </summary>
    Public Shared Function SerializeFieldNames(fields As IEnumerable(Of String)) As String
        If fields Is Nothing Then Throw New ArgumentNullException("fields")
        Dim normalized As New List(Of String)()
        For Each fieldName As String In fields
            ValidateIdentifier(fieldName)
            normalized.Add(fieldName)
        Next
        If normalized.Count = 0 Then Throw New ArgumentException("At least one audit field is required.", "fields")
        Return String.Join(vbLf, normalized.ToArray())
    End Function

    Public Shared Function ComputePayloadSha256(serializedFields As String) As String
        If serializedFields Is Nothing Then Throw New ArgumentNullException("serializedFields")
        ' The encoder writes no byte-order mark and throws on invalid surrogates instead of
        ' substituting characters.
        Return ComputeSha256(New UTF8Encoding(False, True).GetBytes(serializedFields))
    End Function

    Public Shared Function ComputeLocal(connectionString As String, tableName As String, fields As IList(Of String)) As EcommerceUploadDataAuditResult
        If String.IsNullOrWhiteSpace(connectionString) Then Throw New ArgumentException("Local connection is required.", "connectionString")
        ' Table and column names are concatenated into the SELECT text, so each must pass the
        ' letter, digit and underscore check first.
        ValidateIdentifier(tableName)
        If fields Is Nothing OrElse fields.Count = 0 Then Throw New ArgumentException("Audit fields are required.", "fields")

        Dim bracketedFields As New List(Of String)()
        For Each fieldName As String In fields
            ValidateIdentifier(fieldName)
            bracketedFields.Add("[" & fieldName & "]")
        Next

        Dim table As New DataTable(tableName)
        Using adapter As New System.Data.OleDb.OleDbDataAdapter( _
                "SELECT " & String.Join(",", bracketedFields.ToArray()) & " FROM [" & tableName & "]", _
                connectionString)
            adapter.Fill(table)
        End Using

        Dim hashes As New List(Of String)()
        For Each row As DataRow In table.Rows
            ' The row filter reads columns by name, so for money, moneydetail and operator the
            ' field list must include seriesname, mno or username respectively.
            If IsPmsOwnedRow(tableName, row) Then hashes.Add(ComputeRowHash(row, fields))
        Next
        ' Ordinal sorting makes the digest independent of the order in which the database returns
        ' rows.
        hashes.Sort(StringComparer.Ordinal)

        ' The digest input is "PMSAUD1", the field count, and then one sorted row hash per line,
        ' each line ending in a line feed.
        Dim content As New StringBuilder("PMSAUD1")
        content.Append(ControlChars.Lf).Append(fields.Count.ToString(CultureInfo.InvariantCulture)).Append(ControlChars.Lf)
        For Each hash As String In hashes
            content.Append(hash).Append(ControlChars.Lf)
        Next

        Return New EcommerceUploadDataAuditResult( _
            hashes.Count, _
            fields.Count, _
            ComputeSha256(New UTF8Encoding(False, True).GetBytes(content.ToString())))
    End Function

    ''' <summary>
    ''' A missing result never matches, and the hex digests compare without regard to case.
    ''' </summary>
    Public Shared Function Matches(localResult As EcommerceUploadDataAuditResult, receiverResult As EcommerceUploadDataAuditResult) As Boolean
        If localResult Is Nothing OrElse receiverResult Is Nothing Then Return False
        Return localResult.RowCount = receiverResult.RowCount AndAlso _
            localResult.FieldCount = receiverResult.FieldCount AndAlso _
            String.Equals(localResult.Sha256, receiverResult.Sha256, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function ComputeRowHash(row As DataRow, fields As IList(Of String)) As String
        Dim content As New StringBuilder()
        For Each fieldName As String In fields
            ' Null becomes "N;", while a value becomes "V", its length, a colon, the text and a
            ' semicolon; "abc" gives "V3:abc;". The length prefix stops a value containing ";"
            ' from being read as two fields.
            If row.IsNull(fieldName) Then
                content.Append("N;")
            Else
                Dim value As String = Canonicalize(row(fieldName))
                content.Append("V"c).Append(value.Length.ToString(CultureInfo.InvariantCulture)).Append(":"c).Append(value).Append(";"c)
            End If
        Next
        Return ComputeSha256(New UTF8Encoding(False, True).GetBytes(content.ToString()))
    End Function

    Private Shared Function Canonicalize(value As Object) As String
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        ' Fractional seconds are dropped, so two times that differ only below one second
        ' canonicalize alike.
        If TypeOf value Is DateTime Then Return DirectCast(value, DateTime).ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)

        Dim bytes As Byte() = TryCast(value, Byte())
        If bytes IsNot Nothing Then Return Convert.ToBase64String(bytes)

        Dim code As TypeCode = Convert.GetTypeCode(value)
        If code = TypeCode.Single Then
            ' A Single is widened to Double first, so it is formatted the same way as a Double
            ' that holds the same binary value.
            value = CDbl(CSng(value))
            code = TypeCode.Double
        End If

        Select Case code
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Single, TypeCode.Double
                Try
                    ' G29 drops trailing zeros, so a decimal 1.50 and an integer-like 1.5 both
                    ' give "1.5".
                    Return Convert.ToDecimal(value, CultureInfo.InvariantCulture).ToString("G29", CultureInfo.InvariantCulture)
                Catch
                    ' A Double outside the Decimal range, such as 1E+300, makes the conversion
                    ' overflow, and the plain invariant string is used instead.
                    Return Convert.ToString(value, CultureInfo.InvariantCulture)
                End Try
            Case Else
                ' Trailing whitespace is removed, so "abc  " and "abc" hash alike.
                Return Convert.ToString(value, CultureInfo.InvariantCulture).TrimEnd()
        End Select
    End Function

    Private Shared Function IsPmsOwnedRow(tableName As String, row As DataRow) As Boolean
        If String.Equals(tableName, "money", StringComparison.OrdinalIgnoreCase) Then
            ' Only a seriesname exactly equal to "M-", ignoring case, excludes a money row; a null
            ' seriesname converts to an empty string, and that row is kept.
            Return Not String.Equals(Convert.ToString(row("seriesname")), "M-", StringComparison.OrdinalIgnoreCase)
        End If
        If String.Equals(tableName, "moneydetail", StringComparison.OrdinalIgnoreCase) Then
            ' Unlike money, the "M-" test here is a substring test, so an mno such as "AM-5" also
            ' excludes the row.
            Return Convert.ToString(row("mno")).IndexOf("M-", StringComparison.OrdinalIgnoreCase) < 0
        End If
        If String.Equals(tableName, "operator", StringComparison.OrdinalIgnoreCase) Then
            Dim systemUsers As New HashSet(Of String)( _
                New String() {"OPERATION1", "PACKMGR1", "PACKEX1", "LOGMGR1", "LOGEX1"}, _
                StringComparer.OrdinalIgnoreCase)
            ' The username is trimmed before the lookup, so padded values still match the listed
            ' names.
            Return Not systemUsers.Contains(Convert.ToString(row("username")).Trim())
        End If
        Return True
    End Function

    Private Shared Sub ValidateIdentifier(value As String)
        ' The first character must be a letter or an underscore, and the name may have at most 128
        ' characters. Char.IsLetter also accepts non-ASCII letters.
        If String.IsNullOrWhiteSpace(value) OrElse value.Length > 128 OrElse (Not Char.IsLetter(value(0)) AndAlso value(0) <> "_"c) Then
            Throw New ArgumentException("Audit SQL identifier is unsafe.")
        End If
        For i As Integer = 1 To value.Length - 1
            If Not Char.IsLetterOrDigit(value(i)) AndAlso value(i) <> "_"c Then
                Throw New ArgumentException("Audit SQL identifier is unsafe.")
            End If
        Next
    End Sub

    Private Shared Function ComputeSha256(content As Byte()) As String
        Using sha As SHA256 = SHA256.Create()
            Dim result As New StringBuilder()
            ' Each of the 32 hash bytes becomes two lowercase hex digits, for a 64-character
            ' result.
            For Each b As Byte In sha.ComputeHash(content)
                result.Append(b.ToString("x2", CultureInfo.InvariantCulture))
            Next
            Return result.ToString()
        End Using
    End Function
End Class
