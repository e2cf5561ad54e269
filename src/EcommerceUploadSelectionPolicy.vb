''' <summary>
''' Decides which fields an upload uses and what follows from its outcome. Comma-separated key
''' settings are normalized into case-insensitive sets and checked against the table's actual field
''' names, with one fallback for orderdetail. For incremental filtering, the keys are narrowed to a
''' single field. The remaining functions turn flags and names into yes/no choices about complete
''' snapshots, ledger tables, image upload, sync watermarks and schema reporting.
''' </summary>
Public NotInheritable Class EcommerceUploadSelectionPolicy
    Private Sub New()
    End Sub

    Public Shared Function NormalizePrimaryFieldNames(primaryFieldNames As String) As HashSet(Of String)
        Dim names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        If String.IsNullOrWhiteSpace(primaryFieldNames) Then
            Return names
        End If

        ' Splits on commas, trims each piece and drops empty ones; entries that differ only in
        ' case collapse, so "Id, ID,,Code" gives Id and Code.
        For Each fieldName As String In primaryFieldNames.Split(","c)
            Dim trimmed As String = fieldName.Trim()
            If trimmed.Length > 0 Then
                names.Add(trimmed)
            End If
        Next
        Return names
    End Function

    Public Shared Function ResolvePrimaryFieldNames(tableName As String,
                                                    configuredPrimaryFieldNames As String,
                                                    availableFieldNames As IEnumerable(Of String)) As HashSet(Of String)
        Dim configuredNames As HashSet(Of String) = NormalizePrimaryFieldNames(configuredPrimaryFieldNames)
        Dim fieldEnumerator As IEnumerator(Of String)
        Dim currentFieldName As String
        ' An empty key setting returns at once, before the available-field list is checked for
        ' null.
        If configuredNames.Count = 0 Then Return configuredNames
        If availableFieldNames Is Nothing Then
            Throw New ArgumentNullException(NameOf(availableFieldNames))
        End If

        Dim availableNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        fieldEnumerator = availableFieldNames.GetEnumerator()
        Try
            Do While fieldEnumerator.MoveNext()
                currentFieldName = fieldEnumerator.Current
                ' Blank available names are skipped, and the rest are trimmed before being
                ' compared ignoring case.
                If Not String.IsNullOrWhiteSpace(currentFieldName) Then
                    availableNames.Add(currentFieldName.Trim())
                End If
            Loop
        Finally
            If fieldEnumerator IsNot Nothing Then
                fieldEnumerator.Dispose()
            End If
        End Try

        Dim effectiveNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim configuredEnumerator As HashSet(Of String).Enumerator = configuredNames.GetEnumerator()
        Try
            Do While configuredEnumerator.MoveNext()
                Dim configuredName As String = configuredEnumerator.Current
                If availableNames.Contains(configuredName) Then
                    ' The configured spelling is kept, not the table's. For example, table
                    ' orderdetail with keys "OrderNo, LineNo" and fields INVNO and LINENO gives
                    ' invno and LineNo.
                    effectiveNames.Add(configuredName)
                ElseIf String.Equals(tableName, "orderdetail", StringComparison.OrdinalIgnoreCase) AndAlso
                       String.Equals(configuredName, "orderno", StringComparison.OrdinalIgnoreCase) AndAlso
                       availableNames.Contains("invno") Then
                    effectiveNames.Add("invno")
                Else
                    ' A configured key that is neither found nor covered by the fallback stops
                    ' resolution, with a message listing the available fields.
                    Throw New InvalidOperationException(
                        "Upload key field '" & configuredName &
                        "' is not present in table '" & If(tableName, String.Empty) &
                        "'. Available fields: " & String.Join(", ", New List(Of String)(availableNames).ToArray()))
                End If
            Loop
        Finally
            configuredEnumerator.Dispose()
        End Try

        Return effectiveNames
    End Function

    Public Shared Function ResolveIncrementalFilterFieldName(tableName As String,
                                                             configuredFieldName As String,
                                                             availableFieldNames As IEnumerable(Of String)) As String
        Dim resolvedNames As HashSet(Of String) = ResolvePrimaryFieldNames(tableName,
                                                                          configuredFieldName,
                                                                          availableFieldNames)
        ' Zero keys (from a blank setting) and several keys both throw; only a single resolved
        ' name is returned.
        If resolvedNames.Count <> 1 Then
            Throw New InvalidOperationException(
                "Exactly one incremental upload field is required for table '" & If(tableName, String.Empty) & "'.")
        End If
        For Each fieldName As String In resolvedNames
            Return fieldName
        Next
        Throw New InvalidOperationException(
            "The incremental upload field could not be resolved for table '" & If(tableName, String.Empty) & "'.")
    End Function

    Public Shared Function IsCompleteTableSnapshot(uploadAll As Boolean, whereClause As String) As Boolean
        ' Either the upload-all flag or a blank filter means the whole table is sent.
        Return uploadAll OrElse String.IsNullOrWhiteSpace(whereClause)
    End Function

    Public Shared Function IsLedgerFamilyTable(tableName As String) As Boolean
        If String.IsNullOrWhiteSpace(tableName) Then Return False

        ' The name is trimmed and compared, ignoring case, against the eight ledger table names.
        Select Case tableName.Trim().ToUpperInvariant()
            Case "MONEY", "MONEYDETAIL", "VOUCHER", "VOUCHERDETAIL",
                 "JOURNAL", "JOURNALDETAIL", "MJOURNAL", "MJOURNALDETAIL"
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Shared Function ShouldForceLedgerFamilySnapshot(integrityRepairRequired As Boolean,
                                                           tableName As String) As Boolean
        ' A complete snapshot is forced only when integrity repair is required and the table is
        ' one of the ledger tables.
        Return integrityRepairRequired AndAlso IsLedgerFamilyTable(tableName)
    End Function

    Public Shared Function GetAtomicReceiverWebMoneyReferences(localWebMoneyReferences As String) As String
        ' Returns an empty string for every input, so the local references are not passed on.
        Return String.Empty
    End Function

    Public Shared Function ShouldCheckNonUploadableSchema(receiverSupportsAtomicTable As Boolean) As Boolean
        ' Schema checking follows the receiver's atomic-table support directly.
        Return receiverSupportsAtomicTable
    End Function

    Public Shared Function ShouldAdvanceLocalSyncWatermark(hasTableFailures As Boolean) As Boolean
        ' The watermark moves forward only when no table failed.
        Return Not hasTableFailures
    End Function

    Public Shared Function ShouldUploadProductImages(hasProductTable As Boolean,
                                                     productUploadSucceeded As Boolean) As Boolean
        ' Images are uploaded only when a product table exists and its upload succeeded.
        Return hasProductTable AndAlso productUploadSucceeded
    End Function

    Public Shared Function ShouldReportNonUploadableSchemaStatus(schemaStatus As String) As Boolean
        ' Returns False for every status.
        Return False
    End Function
End Class
