' Produces SHA-256 fingerprints of upload files. Compute hashes each file and writes a canonical
' manifest: "PMSDAT1", then one line per file with its name, length and digest. It returns the
' SHA-256 of that manifest. ComputeFileSha256 returns a single file's digest under the same size
' limit, and both methods return lowercase hex.
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public NotInheritable Class EcommerceUploadPayloadHasher
    Private Sub New()
    End Sub

    Public Shared Function Compute(filePaths As IEnumerable(Of String),
                                   maximumFileBytes As Long) As String
        If filePaths Is Nothing Then Throw New ArgumentNullException(NameOf(filePaths))
        If maximumFileBytes <= 0 Then
            Throw New ArgumentOutOfRangeException(NameOf(maximumFileBytes))
        End If

        ' The manifest follows the caller's enumeration order and holds file names only.
        ' Reordering the paths therefore changes the result, but moving the same files to another
        ' folder does not. An empty list hashes the header line alone.
        Dim canonical As New StringBuilder("PMSDAT1" & vbLf)
        Dim fileEnumerator As IEnumerator(Of String) = filePaths.GetEnumerator()
        Using fileEnumerator
            Do While fileEnumerator.MoveNext()
                Dim currentPath As String = fileEnumerator.Current
                If String.IsNullOrWhiteSpace(currentPath) Then
                    Throw New ArgumentException("An upload file path is blank.", NameOf(filePaths))
                End If
                Dim fileName As String = Path.GetFileName(currentPath)
                ' Names must be non-blank, at most 240 characters long and end in .txt (ignoring
                ' case); anything else throws ArgumentException.
                If String.IsNullOrWhiteSpace(fileName) OrElse fileName.Length > 240 OrElse
                   Not String.Equals(Path.GetExtension(fileName), ".txt", StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("An upload file name is unsafe.", NameOf(filePaths))
                End If
                Dim length As Long, fileSha As String
                ' FileShare.Read admits other readers but blocks writers while the length is read
                ' and the content hashed, so the length and the digest describe the same bytes.
                Using stream As New FileStream(currentPath, FileMode.Open, FileAccess.Read, FileShare.Read)
                    length = stream.Length
                    If length > maximumFileBytes Then
                        Throw New InvalidDataException("Upload file exceeds the configured size limit.")
                    End If
                    Using sha As SHA256 = SHA256.Create()
                        fileSha = ToHex(sha.ComputeHash(stream))
                    End Using
                End Using
                ' Each line reads, for example: orders.txt, tab, 2048, tab, 64 hex digits, line
                ' feed.
                canonical.Append(fileName).Append(vbTab)
                canonical.Append(length.ToString(CultureInfo.InvariantCulture)).Append(vbTab)
                canonical.Append(fileSha).Append(vbLf)
            Loop
        End Using

        Using sha As SHA256 = SHA256.Create()
            ' UTF8Encoding(False) adds no byte-order mark, so the digest covers exactly the
            ' manifest text.
            Return ToHex(sha.ComputeHash(New UTF8Encoding(False).GetBytes(canonical.ToString())))
        End Using
    End Function

    Public Shared Function ComputeFileSha256(filePath As String,
                                             maximumFileBytes As Long) As String
        If String.IsNullOrWhiteSpace(filePath) Then
            Throw New ArgumentException("File path is required.", NameOf(filePath))
        End If
        If maximumFileBytes <= 0 Then
            Throw New ArgumentOutOfRangeException(NameOf(maximumFileBytes))
        End If
        Using stream As New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.Read)
            If stream.Length > maximumFileBytes Then
                Throw New InvalidDataException("Upload file exceeds the configured size limit.")
            End If
            Using sha As SHA256 = SHA256.Create()
                Return ToHex(sha.ComputeHash(stream))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Each byte becomes two lowercase hex digits, so a 32-byte digest gives 64 characters.
    ''' </summary>
    Private Shared Function ToHex(value As Byte()) As String
        Dim builder As New StringBuilder(value.Length * 2)
        For Each current As Byte In value
            builder.Append(current.ToString("x2", CultureInfo.InvariantCulture))
        Next
        Return builder.ToString()
    End Function
End Class
