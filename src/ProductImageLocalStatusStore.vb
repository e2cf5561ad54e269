' Loads and saves the upload inventory in a fixed-name local status file, decides when to
' checkpoint it, and builds the missing-images warning. Load treats a missing file as an empty
' inventory. Save writes a temp file that then replaces or becomes the status file, and TrySave
' turns file-system failures into False.
Option Strict On

Imports System.IO
Imports System.Text


Public NotInheritable Class ProductImageLocalStatusStore

    Public Const StatusFileName As String = ".pms-image-upload-status-v2.txt"
    ''' <summary>
    ''' 4 × 1024 × 1024 = 4,194,304 bytes. Larger files are refused before any text is read.
    ''' </summary>
    Private Const MaximumStatusBytes As Long = 4 * 1024 * 1024
    Private Sub New()
    End Sub

    Public Shared Function Load(ByVal statusPath As String) As ProductImageUploadInventory
        ValidateStatusPath(statusPath)
        If Not File.Exists(statusPath) Then
            Return ProductImageUploadInventory.Parse(String.Empty)
        End If

        Dim info As New FileInfo(statusPath)
        If info.Length > MaximumStatusBytes Then
            Throw New InvalidDataException("The local image status file is too large.")
        End If

        ' Strict decoding throws on invalid UTF-8 instead of passing replacement characters to
        ' Parse.
        Return ProductImageUploadInventory.Parse(
            File.ReadAllText(statusPath, New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False, throwOnInvalidBytes:=True)))
    End Function

    Public Shared Sub Save(ByVal statusPath As String, ByVal inventory As ProductImageUploadInventory)
        ValidateStatusPath(statusPath)
        If inventory Is Nothing Then
            Throw New ArgumentNullException(NameOf(inventory))
        End If

        Dim directoryPath = Path.GetDirectoryName(Path.GetFullPath(statusPath))
        Directory.CreateDirectory(directoryPath)
        ' The temp file sits beside the status file, so Replace or Move stays within one folder.
        ' The Guid keeps concurrent saves apart.
        Dim tempPath = statusPath & "." & Guid.NewGuid().ToString("N") & ".tmp"
        Try
            File.WriteAllText(tempPath, inventory.Serialize(), New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False))
            If File.Exists(statusPath) Then
                ' File.Replace needs an existing destination, so a first save moves the temp file
                ' into place instead.
                File.Replace(tempPath, statusPath, destinationBackupFileName:=Nothing)
            Else
                File.Move(tempPath, statusPath)
            End If

        Finally
            If File.Exists(tempPath) Then
                Try
                    File.Delete(tempPath)
                Catch
                End Try
            End If
        End Try
    End Sub

    Public Shared Function TrySave(ByVal statusPath As String, ByVal inventory As ProductImageUploadInventory) As Boolean
        Try
            Save(statusPath, inventory)
            Return True
        Catch ex As IOException
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        End Try
    End Function

    Private Shared Sub ValidateStatusPath(ByVal statusPath As String)
        ' Only a path ending in StatusFileName, ignoring case, is accepted, so Load and Save touch
        ' no other file.
        If String.IsNullOrWhiteSpace(statusPath) OrElse
           Not String.Equals(Path.GetFileName(statusPath), StatusFileName, StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("The local image status path is invalid.", NameOf(statusPath))
        End If
    End Sub

End Class


Public NotInheritable Class ProductImageUploadTransferPolicy

    Private Sub New()
    End Sub

    Public Shared Function ShouldCheckpointStatus(ByVal successfulImagesSinceLastCheckpoint As Integer) As Boolean
        Return successfulImagesSinceLastCheckpoint > 0
    End Function

    Public Shared Function BuildMissingLocalFilesWarning(ByVal fileNames As IEnumerable(Of String),
                                                         Optional ByVal maximumDetails As Integer = 20) As String
        If maximumDetails <= 0 Then
            Throw New ArgumentOutOfRangeException(NameOf(maximumDetails))
        End If

        If fileNames Is Nothing Then
            Return String.Empty
        End If

        ' Names are trimmed, blanks and Nothing are dropped, and duplicates ignoring case keep the
        ' first spelling and order.
        Dim normalized As New List(Of String)()
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each fileName As String In fileNames
            Dim value = If(fileName, String.Empty).Trim()
            If value <> String.Empty AndAlso seen.Add(value) Then
                normalized.Add(value)
            End If
        Next

        If normalized.Count = 0 Then
            Return String.Empty
        End If
        Dim builder As New StringBuilder()
        builder.Append("Some product images were not found in the local ProductPhotograph folder and were skipped.")
        builder.AppendLine()
        builder.Append("Missing images (")
        builder.Append(normalized.Count.ToString(Globalization.CultureInfo.InvariantCulture))
        builder.Append("):")

        ' With 25 unique names and the default of 20, the first 20 are listed, followed by "...
        ' and 5 more."
        Dim detailCount = Math.Min(normalized.Count, maximumDetails)
        For index = 0 To detailCount - 1
            builder.AppendLine()
            builder.Append("- ")
            builder.Append(normalized(index))
        Next

        If normalized.Count > detailCount Then
            builder.AppendLine()
            builder.Append("... and ")
            builder.Append((normalized.Count - detailCount).ToString(Globalization.CultureInfo.InvariantCulture))
            builder.Append(" more.")
        End If
        Return builder.ToString()
    End Function

End Class
