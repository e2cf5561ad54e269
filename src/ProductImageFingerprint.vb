' Hashes product images with SHA-256, keeps a case-insensitive inventory of uploaded images that
' round-trips through a tab-separated text manifest, and saves verified server downloads into a
' local folder. FromFile and ComputeSha256 produce lowercase hex that the inventory compares with
' stored entries through IsCurrent. IsFastCurrent avoids hashing when size and client write time
' still match. Parsed and recorded entries pass the same hash, tick, protocol and name checks, and
' SaveVerifiedIfMissing checks size and hash before it writes anything.
Option Strict On

Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Public NotInheritable Class ProductImageFingerprint

    ''' <summary>
    ''' The underscore names are the hidden backing fields of the ReadOnly auto-properties below,
    ''' since VB names ignore case.
    ''' </summary>
    Friend Sub New(ByVal length As Long, ByVal sha256 As String, ByVal lastWriteUtcTicks As Long)
        _length = length
        _sha256 = sha256
        _lastWriteUtcTicks = lastWriteUtcTicks
    End Sub

    Public ReadOnly Property Length As Long

    Public ReadOnly Property Sha256 As String

    Public ReadOnly Property LastWriteUtcTicks As Long

    Public Shared Function FromFile(ByVal filePath As String) As ProductImageFingerprint
        If String.IsNullOrWhiteSpace(filePath) Then
            Throw New ArgumentException("Image path is required.", NameOf(filePath))
        End If

        Dim initialInfo = New FileInfo(filePath)
        If Not initialInfo.Exists Then
            Throw New FileNotFoundException("Image file was not found.", filePath)
        End If

        Dim length = initialInfo.Length
        Dim lastWriteUtcTicks = initialInfo.LastWriteTimeUtc.Ticks
        Dim hash As String

        ' FileShare.Read lets other readers in while hashing but refuses writers as long as the
        ' stream stays open.
        Using stream As New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.Read)
            Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
                hash = ToHex(sha.ComputeHash(stream))
            End Using
        End Using

        ' Refresh re-reads the metadata. If the file was deleted, resized or rewritten since the
        ' first read, for example by a write just before the stream opened, the hash may not
        ' belong to the saved length and time, so the method throws.
        initialInfo.Refresh()
        If Not initialInfo.Exists OrElse initialInfo.Length <> length OrElse
           initialInfo.LastWriteTimeUtc.Ticks <> lastWriteUtcTicks Then
            Throw New IOException("Image changed while its fingerprint was being calculated.")
        End If

        Return New ProductImageFingerprint(length, hash, lastWriteUtcTicks)
    End Function

    Public Shared Function ComputeSha256(ByVal content As Byte()) As String
        If content Is Nothing Then
            Throw New ArgumentNullException(NameOf(content))
        End If

        Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
            Return ToHex(sha.ComputeHash(content))
        End Using
    End Function

    ''' <summary>
    ''' Each byte becomes two lowercase hex digits, so 0x0A gives "0a", and a 32-byte digest gives
    ''' the 64 characters IsSha256 expects.
    ''' </summary>
    Private Shared Function ToHex(ByVal bytes As Byte()) As String
        Dim builder As New StringBuilder(bytes.Length * 2)
        For Each value As Byte In bytes
            builder.Append(value.ToString("x2", CultureInfo.InvariantCulture))
        Next

        Return builder.ToString()
    End Function

End Class


''' <summary>
''' One inventory line. ServerLastWriteUtcTicks is zero for entries added through RecordUploaded.
''' </summary>
Public NotInheritable Class ProductImageStatusEntry

    Friend Sub New(ByVal fileName As String,
                   ByVal length As Long,
                   ByVal sha256 As String,
                   ByVal uploadedUtcTicks As Long,
                   ByVal clientLastWriteUtcTicks As Long,
                   ByVal serverLastWriteUtcTicks As Long,
                   ByVal protocol As String)
        _fileName = fileName
        _length = length
        _sha256 = sha256
        _uploadedUtcTicks = uploadedUtcTicks
        _clientLastWriteUtcTicks = clientLastWriteUtcTicks
        _serverLastWriteUtcTicks = serverLastWriteUtcTicks
        _protocol = protocol
    End Sub

    Public ReadOnly Property FileName As String

    Public ReadOnly Property Length As Long

    Public ReadOnly Property Sha256 As String

    Public ReadOnly Property UploadedUtcTicks As Long

    Public ReadOnly Property ClientLastWriteUtcTicks As Long

    Public ReadOnly Property ServerLastWriteUtcTicks As Long

    Public ReadOnly Property Protocol As String

End Class


''' <summary>
''' Entries are keyed by file name ignoring case, so "A.JPG" and "a.jpg" share one slot and the
''' later write wins. Instances come only from Parse, which gives an empty inventory for blank
''' input.
''' </summary>
Public NotInheritable Class ProductImageUploadInventory
    Private Const ManifestVersionV1 As String = "PMSIMG1"
    Private Const ManifestVersionV2 As String = "PMSIMG2"
    Private ReadOnly _entries As New Dictionary(Of String, ProductImageStatusEntry)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Invalid bytes throw when decoded instead of becoming replacement characters, and
    ''' AddParsedEntry reports that as malformed data.
    ''' </summary>
    Private Shared ReadOnly StrictUtf8 As New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False, throwOnInvalidBytes:=True)

    Private Sub New()
    End Sub

    Public Shared Function Parse(ByVal serializedInventory As String) As ProductImageUploadInventory
        Dim inventory As New ProductImageUploadInventory
        If String.IsNullOrWhiteSpace(serializedInventory) Then
            Return inventory
        End If

        ' CRLF is folded to LF and empty lines are dropped, so text with either line ending or a
        ' trailing newline parses the same.
        Dim lines As String() = serializedInventory.Replace(vbCrLf, vbLf).Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        For Each line As String In lines
            Dim fields As String() = line.Split(ControlChars.Tab)
            ' Tag and field count choose the layout. V1 has six fields: tag, name, length, hash,
            ' upload ticks and server ticks. V2 has eight: tag, name, length, hash, upload ticks,
            ' client ticks, server ticks and protocol. Any other line, including a right tag with
            ' a wrong count, rejects the whole inventory.
            If fields.Length = 6 AndAlso fields(0) = ManifestVersionV1 Then
                inventory.AddParsedEntry(fields, isV2:=False)
            ElseIf fields.Length = 8 AndAlso fields(0) = ManifestVersionV2 Then
                inventory.AddParsedEntry(fields, isV2:=True)
            Else
                Throw New InvalidDataException("The server image inventory is malformed.")
            End If
        Next

        Return inventory
    End Function

    Public Function IsFastCurrent(ByVal fileName As String,
                                  ByVal length As Long,
                                  ByVal localLastWriteUtcTicks As Long) As Boolean
        Dim existing As ProductImageStatusEntry = Nothing
        If Not _entries.TryGetValue(fileName, existing) Then
            Return False
        End If

        ' A positive local time must equal the stored client time, and the lengths must match. V1
        ' lines store client ticks of zero, so their entries never pass here and need IsCurrent.
        Return localLastWriteUtcTicks > 0 AndAlso
               existing.ClientLastWriteUtcTicks = localLastWriteUtcTicks AndAlso
               existing.Length = length
    End Function

    Public Function IsCurrent(ByVal fileName As String,
                              ByVal length As Long,
                              ByVal sha256 As String) As Boolean
        Dim existing As ProductImageStatusEntry = Nothing
        If Not _entries.TryGetValue(fileName, existing) Then
            Return False
        End If

        ' Case is ignored, so an uppercase digest still matches the lowercase stored hash.
        Return existing.Length = length AndAlso
               String.Equals(existing.Sha256, sha256, StringComparison.OrdinalIgnoreCase)
    End Function

    Public ReadOnly Property Count As Integer
        Get
            Return _entries.Count
        End Get
    End Property

    Public Function GetFileNames() As String()
        Dim names As New List(Of String)(_entries.Keys)
        names.Sort(StringComparer.OrdinalIgnoreCase)
        Return names.ToArray()
    End Function

    Public Function TryGetEntry(ByVal fileName As String, ByRef entry As ProductImageStatusEntry) As Boolean
        entry = Nothing
        ' Returns False before the lookup, because Dictionary.TryGetValue throws on a Nothing key.
        If String.IsNullOrWhiteSpace(fileName) Then
            Return False
        End If

        Return _entries.TryGetValue(fileName, entry)
    End Function

    Public Sub RecordUploaded(ByVal fileName As String,
                              ByVal length As Long,
                              ByVal sha256 As String,
                              ByVal clientLastWriteUtcTicks As Long,
                              ByVal uploadedUtcTicks As Long,
                              ByVal protocol As String)
        ValidateFileName(fileName)
        If length < 0 Then
            Throw New ArgumentOutOfRangeException(NameOf(length))
        End If

        If Not IsSha256(sha256) Then
            Throw New ArgumentException("A valid SHA-256 is required.", NameOf(sha256))
        End If

        ValidateTicks(clientLastWriteUtcTicks, allowZero:=True, parameterName:=NameOf(clientLastWriteUtcTicks))
        ValidateTicks(uploadedUtcTicks, allowZero:=False, parameterName:=NameOf(uploadedUtcTicks))
        ValidateProtocol(protocol)
        ' Overwrites any entry whose name matches ignoring case. The hash is stored lowercase and
        ' the server write ticks as zero.
        _entries(fileName) = New ProductImageStatusEntry(
            fileName, length, sha256.ToLowerInvariant(), uploadedUtcTicks,
            clientLastWriteUtcTicks, 0L, protocol)
    End Sub

    Public Function Serialize() As String
        ' Ordering by name makes the text independent of insertion order, so equal inventories
        ' serialize identically.
        Dim ordered As New List(Of ProductImageStatusEntry)(_entries.Values)
        ordered.Sort(Function(left As ProductImageStatusEntry, right As ProductImageStatusEntry) _
                         StringComparer.OrdinalIgnoreCase.Compare(left.FileName, right.FileName))

        Dim builder As New StringBuilder()
        For Each entry As ProductImageStatusEntry In ordered
            If builder.Length > 0 Then
                builder.AppendLine()
            End If

            ' Every line is written as V2, so a V1 manifest read by Parse comes back with client
            ' ticks 0 and protocol "manifest-v1".
            builder.Append(ManifestVersionV2).Append(ControlChars.Tab)
            ' The name is stored as Base64 of its UTF-8 bytes, for example "a.jpg" becomes
            ' "YS5qcGc=", so tabs or line breaks in a name cannot split the line.
            builder.Append(Convert.ToBase64String(StrictUtf8.GetBytes(entry.FileName))).Append(ControlChars.Tab)
            builder.Append(entry.Length.ToString(CultureInfo.InvariantCulture)).Append(ControlChars.Tab)
            builder.Append(entry.Sha256).Append(ControlChars.Tab)
            builder.Append(entry.UploadedUtcTicks.ToString(CultureInfo.InvariantCulture)).Append(ControlChars.Tab)
            builder.Append(entry.ClientLastWriteUtcTicks.ToString(CultureInfo.InvariantCulture)).Append(ControlChars.Tab)
            builder.Append(entry.ServerLastWriteUtcTicks.ToString(CultureInfo.InvariantCulture)).Append(ControlChars.Tab)
            builder.Append(entry.Protocol)
        Next

        Return builder.ToString()
    End Function

    Private Sub AddParsedEntry(ByVal fields As String(), ByVal isV2 As Boolean)
        Dim length As Long
        Dim uploadedTicks As Long
        Dim clientLastWriteTicks As Long = 0L
        Dim serverLastWriteTicks As Long
        Dim protocol As String = "manifest-v1"
        ' NumberStyles.None accepts plain digits only, so "-5", "+5" or " 5" fail. The hash must
        ' be exactly 64 hex characters.
        If Not Long.TryParse(fields(2), NumberStyles.None, CultureInfo.InvariantCulture, length) OrElse
           length < 0 OrElse
           Not IsSha256(fields(3)) OrElse
           Not Long.TryParse(fields(4), NumberStyles.None, CultureInfo.InvariantCulture, uploadedTicks) Then
            Throw New InvalidDataException("The server image inventory is malformed.")
        End If

        ' V2 reads client ticks, server ticks and protocol from fields 5, 6 and 7. V1 reads server
        ' ticks from field 5 and keeps client ticks 0 and protocol "manifest-v1".
        If isV2 Then
            If Not Long.TryParse(fields(5), NumberStyles.None, CultureInfo.InvariantCulture, clientLastWriteTicks) OrElse
               Not Long.TryParse(fields(6), NumberStyles.None, CultureInfo.InvariantCulture, serverLastWriteTicks) Then
                Throw New InvalidDataException("The server image inventory is malformed.")
            End If

            protocol = fields(7)

        ElseIf Not Long.TryParse(fields(5), NumberStyles.None, CultureInfo.InvariantCulture, serverLastWriteTicks) Then
            Throw New InvalidDataException("The server image inventory is malformed.")
        End If

        ValidateTicks(uploadedTicks, allowZero:=False, parameterName:="uploadedTicks")
        ValidateTicks(clientLastWriteTicks, allowZero:=True, parameterName:="clientLastWriteTicks")
        ValidateTicks(serverLastWriteTicks, allowZero:=True, parameterName:="serverLastWriteTicks")
        ValidateProtocol(protocol)
        Dim fileName As String
        Try
            ' Bad Base64 raises FormatException, and non-UTF-8 bytes raise
            ' DecoderFallbackException through StrictUtf8. Both are wrapped as
            ' InvalidDataException, and any other exception is rethrown unchanged.
            fileName = StrictUtf8.GetString(Convert.FromBase64String(fields(1)))
        Catch ex As Exception
            If TypeOf ex Is FormatException OrElse TypeOf ex Is DecoderFallbackException Then
                Throw New InvalidDataException("The server image inventory contains an invalid file name.", ex)
            End If
            Throw
        End Try
        ValidateFileName(fileName)
        ' A later line whose name matches an earlier one ignoring case replaces it rather than
        ' failing.
        _entries(fileName) = New ProductImageStatusEntry(
            fileName, length, fields(3).ToLowerInvariant(), uploadedTicks,
            clientLastWriteTicks, serverLastWriteTicks, protocol)
    End Sub

    ''' <summary>
    ''' A name passes only if Path.GetFileName returns it unchanged, so "sub\a.jpg" or "..\a.jpg",
    ''' which reduce to "a.jpg", are rejected, as are blank names.
    ''' </summary>
    Private Shared Sub ValidateFileName(ByVal fileName As String)
        If String.IsNullOrWhiteSpace(fileName) OrElse
           Not String.Equals(Path.GetFileName(fileName), fileName, StringComparison.Ordinal) Then
            Throw New InvalidDataException("The image inventory contains an unsafe file name.")
        End If
    End Sub

    ''' <summary>
    ''' Ticks must lie between 1 and DateTime.MaxValue.Ticks so a DateTime can be built from them.
    ''' Zero passes only with allowZero, so client ticks of 0 pass but upload ticks of 0 throw.
    ''' </summary>
    Private Shared Sub ValidateTicks(ByVal value As Long,
                                     ByVal allowZero As Boolean,
                                     ByVal parameterName As String)
        If allowZero AndAlso value = 0 Then
            Return
        End If

        If value <= 0 OrElse value > DateTime.MaxValue.Ticks Then
            Throw New InvalidDataException("The image inventory contains an invalid " & parameterName & ".")
        End If
    End Sub

    ''' <summary>
    ''' Allows 1 to 32 letters, digits, hyphens or underscores, with Char.IsLetterOrDigit also
    ''' admitting non-ASCII letters. No tab or line break can pass, so the protocol stays one field.
    ''' </summary>
    Private Shared Sub ValidateProtocol(ByVal value As String)
        If String.IsNullOrWhiteSpace(value) OrElse value.Length > 32 Then
            Throw New InvalidDataException("The image inventory contains an invalid protocol.")
        End If

        For Each character As Char In value
            If Not Char.IsLetterOrDigit(character) AndAlso character <> "-"c AndAlso character <> "_"c Then
                Throw New InvalidDataException("The image inventory contains an invalid protocol.")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks only the shape: 64 hex digits in either case, the length of a hex SHA-256 digest.
    ''' </summary>
    Private Shared Function IsSha256(ByVal value As String) As Boolean
        If String.IsNullOrEmpty(value) OrElse value.Length <> 64 Then
            Return False
        End If

        For Each character As Char In value
            Dim isHex As Boolean = (character >= "0"c AndAlso character <= "9"c) OrElse
                                   (character >= "a"c AndAlso character <= "f"c) OrElse
                                   (character >= "A"c AndAlso character <= "F"c)
            If Not isHex Then
                Return False
            End If
        Next

        Return True
    End Function

End Class


''' <summary>
''' Writes a server image locally only when no file of that name exists yet. The limit is 8 × 1024 ×
''' 1024 = 8,388,608 bytes.
''' </summary>
Public NotInheritable Class ProductImageMissingFileStore
    Private Const MaximumImageBytes As Integer = 8 * 1024 * 1024
    Private Sub New()
    End Sub

    Public Shared Function SaveVerifiedIfMissing(ByVal imageDirectory As String,
                                                 ByVal fileName As String,
                                                 ByVal content As Byte(),
                                                 ByVal expectedLength As Long,
                                                 ByVal expectedSha256 As String,
                                                 ByVal preferredLastWriteUtcTicks As Long) As ProductImageMissingFileSaveResult
        If String.IsNullOrWhiteSpace(imageDirectory) Then
            Throw New ArgumentException("The local image directory is required.", NameOf(imageDirectory))
        End If

        ValidateDownloadFileName(fileName)
        If content Is Nothing OrElse content.Length = 0 Then
            Throw New InvalidDataException("The downloaded image is empty.")
        End If

        If content.Length > MaximumImageBytes Then
            Throw New InvalidDataException("The downloaded image exceeds the 8 MB limit.")
        End If

        ' The length must match exactly. A 1000-byte download passes with 1000 and throws with 999
        ' or any negative value. A blank expected hash below counts as a mismatch.
        If expectedLength < 0 OrElse content.Length <> expectedLength Then
            Throw New InvalidDataException("The downloaded image length does not match the server inventory.")
        End If

        Dim actualSha256 As String = ProductImageFingerprint.ComputeSha256(content)
        If String.IsNullOrWhiteSpace(expectedSha256) OrElse Not String.Equals(actualSha256, expectedSha256, StringComparison.OrdinalIgnoreCase) Then
            Throw New InvalidDataException("The downloaded image SHA-256 does not match the server inventory.")
        End If

        Dim fullDirectory = Path.GetFullPath(imageDirectory)
        Directory.CreateDirectory(fullDirectory)
        Dim targetPath = Path.Combine(fullDirectory, fileName)
        ' An existing file is kept even if its content differs.
        If File.Exists(targetPath) Then
            Return ProductImageMissingFileSaveResult.AlreadyExists
        End If

        ' The temp name starts with "." and ValidateDownloadFileName rejects such names, so no
        ' accepted server name equals a temp file. The Guid separates concurrent downloads of one
        ' name.
        Dim tempPath = Path.Combine(fullDirectory, "." & fileName & "." & Guid.NewGuid().ToString("N") & ".downloading")
        Try
            Using stream As New FileStream(tempPath, FileMode.CreateNew, FileAccess.Write, FileShare.None)
                stream.Write(content, 0, content.Length)
                stream.Flush()
            End Using

            Try
                ' The two-argument File.Move never overwrites. A target that appeared after the
                ' Exists check raises IOException, which is reported as AlreadyExists, and any
                ' other IOException propagates.
                File.Move(tempPath, targetPath)
            Catch ex As IOException
                If File.Exists(targetPath) Then
                    Return ProductImageMissingFileSaveResult.AlreadyExists
                End If

                Throw
            End Try

            ' The timestamp is applied only when it is a valid tick count. Failing to set it still
            ' gives Downloaded.
            If preferredLastWriteUtcTicks > 0 AndAlso preferredLastWriteUtcTicks <= DateTime.MaxValue.Ticks Then
                Try
                    File.SetLastWriteTimeUtc(targetPath, New DateTime(preferredLastWriteUtcTicks, DateTimeKind.Utc))
                Catch ex As IOException
                Catch ex As UnauthorizedAccessException
                End Try
            End If

            Return ProductImageMissingFileSaveResult.Downloaded

        Finally
            ' After a successful move the temp path is gone, so this removes leftovers from failed
            ' writes or moves. A failed delete is swallowed and does not replace an exception
            ' already in flight.
            If File.Exists(tempPath) Then
                Try
                    File.Delete(tempPath)
                Catch ex As Exception
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Rejects blank names, names starting with ".", names with a directory part or invalid
    ''' characters, and any extension outside the list, compared ignoring case. So "photo.JPG"
    ''' passes, while "photo.txt" and "photo" fail.
    ''' </summary>
    Private Shared Sub ValidateDownloadFileName(ByVal fileName As String)
        If String.IsNullOrWhiteSpace(fileName) OrElse
           fileName(0) = "."c OrElse
           Not String.Equals(Path.GetFileName(fileName), fileName, StringComparison.Ordinal) OrElse
           fileName.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Throw New InvalidDataException("The server image name is unsafe.")
        End If

        Dim extension As String = Path.GetExtension(fileName)
        If Not String.Equals(extension, ".jpg", StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(extension, ".jpeg", StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(extension, ".jfif", StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(extension, ".png", StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(extension, ".gif", StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(extension, ".bmp", StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(extension, ".webp", StringComparison.OrdinalIgnoreCase) Then
            Throw New InvalidDataException("The server image extension is not supported.")
        End If
    End Sub

End Class
