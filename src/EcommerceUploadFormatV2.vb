' Turns a DataTable's column schema and rows into pipe-separated text lines for upload.
' EncodeHeader writes the PMSUP3 marker followed by one Base64 descriptor per column. EncodeRow
' writes one Base64 value per column in the same column order, so a row lines up only with a
' header built from the same column collection. Base64 output never contains a pipe or a tilde,
' which keeps the separators and the null marker unambiguous.
Imports System.Globalization
Imports System.Text

Public NotInheritable Class EcommerceUploadFormatV2
    Private Const FormatMarker As String = "PMSUP3"

    Private Sub New()
    End Sub

    Public Shared Function EncodeHeader(columns As DataColumnCollection) As String
        If columns Is Nothing Then Throw New ArgumentNullException(NameOf(columns))
        If columns.Count = 0 Then
            Throw New ArgumentException("At least one upload column is required.", NameOf(columns))
        End If

        Dim parts As New List(Of String)(columns.Count + 1)
        parts.Add(FormatMarker)
        For Each column As DataColumn In columns
            parts.Add(EncodeText(BuildColumnDescriptor(column)))
        Next
        Return String.Join("|", parts.ToArray())
    End Function

    ''' <summary>
    ''' Each descriptor joins, with tabs, the name, type code, maximum length, nullable flag and
    ''' auto-increment flag. For example, a nullable 40-character String column "Name" gives Name,
    ''' STRING, 40, 1, 0. Non-string columns, and lengths outside 1 to 4000, report -1.
    ''' </summary>
    Private Shared Function BuildColumnDescriptor(column As DataColumn) As String
        Dim maxLength As Integer = -1
        If column.DataType Is GetType(String) AndAlso column.MaxLength > 0 AndAlso column.MaxLength <= 4000 Then
            maxLength = column.MaxLength
        End If

        Return String.Join(vbTab, New String() {column.ColumnName,
                                                GetTypeCode(column.DataType),
                                                maxLength.ToString(CultureInfo.InvariantCulture),
                                                If(column.AllowDBNull, "1", "0"),
                                                If(column.AutoIncrement, "1", "0")})
    End Function

    ''' <summary>
    ''' Types are matched exactly, so any column type not listed here throws NotSupportedException.
    ''' </summary>
    Private Shared Function GetTypeCode(dataType As Type) As String
        If dataType Is GetType(String) Then Return "STRING"
        If dataType Is GetType(Boolean) Then Return "BOOLEAN"
        If dataType Is GetType(Byte) Then Return "BYTE"
        If dataType Is GetType(SByte) Then Return "SBYTE"
        If dataType Is GetType(Int16) Then Return "INT16"
        If dataType Is GetType(UInt16) Then Return "UINT16"
        If dataType Is GetType(Int32) Then Return "INT32"
        If dataType Is GetType(UInt32) Then Return "UINT32"
        If dataType Is GetType(Int64) Then Return "INT64"
        If dataType Is GetType(UInt64) Then Return "UINT64"
        If dataType Is GetType(Single) Then Return "SINGLE"
        If dataType Is GetType(Double) Then Return "DOUBLE"
        If dataType Is GetType(Decimal) Then Return "DECIMAL"
        If dataType Is GetType(DateTime) Then Return "DATETIME"
        If dataType Is GetType(DateTimeOffset) Then Return "DATETIMEOFFSET"
        If dataType Is GetType(TimeSpan) Then Return "TIMESPAN"
        If dataType Is GetType(Guid) Then Return "GUID"
        If dataType Is GetType(Char) Then Return "CHAR"
        If dataType Is GetType(Byte()) Then Return "BYTES"
        Throw New NotSupportedException("Upload column type is not supported: " & dataType.FullName)
    End Function

    Public Shared Function EncodeRow(row As DataRow, columns As DataColumnCollection) As String
        If row Is Nothing Then Throw New ArgumentNullException(NameOf(row))
        If columns Is Nothing Then Throw New ArgumentNullException(NameOf(columns))

        Dim parts As New List(Of String)(columns.Count)
        For Each column As DataColumn In columns
            ' Null cells become a bare tilde, while an empty string encodes to an empty field, so
            ' the two stay distinct.
            If row.IsNull(column) Then
                parts.Add("~")
            Else
                parts.Add(EncodeText(SerializeValue(row(column), column.DataType)))
            End If
        Next
        Return String.Join("|", parts.ToArray())
    End Function

    Private Shared Function SerializeValue(value As Object, dataType As Type) As String
        ' DateTime uses the round-trip "o" format, which keeps ticks and Kind. Boolean becomes 1
        ' or 0. Byte arrays are converted to Base64 here and then to Base64 again by EncodeText.
        If dataType Is GetType(DateTime) Then
            Return CType(value, DateTime).ToString("o", CultureInfo.InvariantCulture)
        End If
        If dataType Is GetType(Boolean) Then
            Return If(CBool(value), "1", "0")
        End If
        If dataType Is GetType(Byte()) Then
            Return Convert.ToBase64String(CType(value, Byte()))
        End If

        ' Numeric, Guid and time values are formatted with the invariant culture, so a decimal
        ' always uses a dot as its separator.
        Dim formattable As IFormattable = TryCast(value, IFormattable)
        If formattable IsNot Nothing Then
            Return formattable.ToString(Nothing, CultureInfo.InvariantCulture)
        End If
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function EncodeText(value As String) As String
        ' Null is treated as empty text, which encodes to an empty string.
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(If(value, String.Empty)))
    End Function
End Class
