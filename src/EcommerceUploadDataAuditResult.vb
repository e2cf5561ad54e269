' Parses and holds the receiver's data-audit reply, which carries a row count, a field count and a
' SHA-256 hex digest. Parse is the checked entry point; the constructor stores its values as
' given, without validation.
Imports System.Globalization
Imports System.IO

Public NotInheritable Class EcommerceUploadDataAuditResult
    Public Const Version As String = "PMSAUD1"

    Private ReadOnly _rowCount As Long
    Private ReadOnly _fieldCount As Integer
    Private ReadOnly _sha256 As String

    Public Sub New(rowCount As Long, fieldCount As Integer, sha256 As String)
        _rowCount = rowCount
        _fieldCount = fieldCount
        _sha256 = sha256
    End Sub

    Public ReadOnly Property RowCount As Long
        Get
            Return _rowCount
        End Get
    End Property

    Public ReadOnly Property FieldCount As Integer
        Get
            Return _fieldCount
        End Get
    End Property

    Public ReadOnly Property Sha256 As String
        Get
            Return _sha256
        End Get
    End Property

    ''' <summary>
    ''' Expects exactly four tab-separated parts. For example, "PMSAUD1", tab, "120", tab, "8", tab
    ''' and 64 hex digits gives 120 rows and 8 fields. Any other shape, version text or out-of-range
    ''' count throws InvalidDataException.
    ''' </summary>
    Public Shared Function Parse(value As String) As EcommerceUploadDataAuditResult
        If String.IsNullOrWhiteSpace(value) Then
            Throw New InvalidDataException("The receiver data-audit response is empty.")
        End If
        Dim parts As String() = value.Split(ControlChars.Tab)
        Dim rows As Long, fields As Integer
        If parts.Length <> 4 OrElse
           parts(0) <> Version OrElse
           Not Long.TryParse(parts(1), NumberStyles.None,
                              CultureInfo.InvariantCulture, rows) OrElse
           rows < 0 OrElse
           Not Integer.TryParse(parts(2), NumberStyles.None,
                                 CultureInfo.InvariantCulture, fields) OrElse
           fields <= 0 OrElse
           Not IsSha256(parts(3)) Then
            Throw New InvalidDataException("The receiver data-audit response is malformed.")
        End If
        ' The digest is lowercased so it matches the lowercase hex that
        ' EcommerceUploadPayloadHasher produces, whatever case the receiver used.
        Return New EcommerceUploadDataAuditResult(rows, fields, parts(3).ToLowerInvariant())
    End Function

    ''' <summary>
    ''' Accepts exactly 64 characters drawn from 0-9, a-f and A-F; null fails.
    ''' </summary>
    Private Shared Function IsSha256(value As String) As Boolean
        If value Is Nothing OrElse value.Length <> 64 Then Return False
        For Each current As Char In value
            If Not ((current >= "0"c AndAlso current <= "9"c) OrElse
                    (current >= "a"c AndAlso current <= "f"c) OrElse
                    (current >= "A"c AndAlso current <= "F"c)) Then
                Return False
            End If
        Next
        Return True
    End Function
End Class
