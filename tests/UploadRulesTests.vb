Imports System.Text

Public Class UploadRulesTests

    <Fact>
    Public Sub AdvancedRunGoesOnPastAFailedTableAndReportsIt()
        Dim uploaded As New List(Of String)()
        ' Each name goes through the selector and then the upload action. A throw from one table
        ' is recorded and the run moves on, so product and company still upload and only they
        ' count as successful.
        Dim result = AdvancedUploadRunCoordinator.Execute(
            New String() {"product", "party", "company"},
            Function(name) name,
            Sub(name)
                If name = "party" Then Throw New InvalidOperationException("  FAILED|SCHEMA|party  ")
                uploaded.Add(name)
            End Sub)

        Assert.Equal(New String() {"product", "company"}, uploaded.ToArray())
        Assert.Equal(New String() {"product", "company"}, result.SuccessfulTableNames.ToArray())
        Assert.True(result.HasFailures)
        ' The failure summary pairs the table name with its message, trimmed of the surrounding
        ' spaces.
        Assert.Equal("party: FAILED|SCHEMA|party", result.BuildFailedOnlySummary())
    End Sub

    <Fact>
    Public Sub AdvancedRunStopsOnABlankTableName()
        ' A blank name raises InvalidOperationException instead of being recorded as a failed
        ' table.
        Assert.Throws(Of InvalidOperationException)(
            Sub() AdvancedUploadRunCoordinator.Execute(New String() {"product", " "}, Function(name) name, Sub(name) Return))
    End Sub

    <Fact>
    Public Sub AuthorizationSessionRefusesALicenceFailureAndReturnsAnIssuedToken()
        Dim asked As New List(Of String)()
        Dim reply As String = "failed|license|not active"
        Using session As New EcommerceUploadAuthorizationSession("REG01",
                Function(reg, action, resource, sha)
                    asked.Add(reg & "/" & action & "/" & resource & "/" & sha)
                    Return reply
                End Function)
            ' A lower-case failed|license reply raises UnauthorizedAccessException.
            Assert.Throws(Of UnauthorizedAccessException)(
                Function() session.IssueToken("TABLE", "product.txt", EcommerceUploadAuthorizationSession.EmptyPayloadSha256.ToUpperInvariant()))
            ' For an OK reply, the text after the bar is returned as the token.
            reply = "OK|PMSAUTH1.abc"
            Assert.Equal("PMSAUTH1.abc", session.IssueToken("TABLE", "product.txt", EcommerceUploadAuthorizationSession.EmptyPayloadSha256))
            reply = "FAILED|SERVER|busy"
            ' Any other failure reply raises InvalidOperationException with the reply in its
            ' message.
            Dim other = Assert.Throws(Of InvalidOperationException)(
                Function() session.IssueToken("TABLE", "product.txt", EcommerceUploadAuthorizationSession.EmptyPayloadSha256))
            Assert.Contains("FAILED|SERVER|busy", other.Message)
            ' A resource containing .. is refused with ArgumentException before the callback runs,
            ' which is why only three requests are recorded.
            Assert.Throws(Of ArgumentException)(Function() session.IssueToken("TABLE", "../product.txt", EcommerceUploadAuthorizationSession.EmptyPayloadSha256))
        End Using
        ' The first request was given the hash in upper case, yet the callback received it exactly
        ' as EmptyPayloadSha256.
        Assert.Equal("REG01/TABLE/product.txt/" & EcommerceUploadAuthorizationSession.EmptyPayloadSha256, asked(0))
        Assert.Equal(3, asked.Count)
    End Sub

    <Fact>
    Public Sub PayloadHashOfAKnownRow()
        Dim table As New DataTable("product")
        table.Columns.Add("pcode", GetType(String))
        table.Columns.Add("rate", GetType(Double))
        table.Columns.Add("active", GetType(Boolean))
        table.Columns.Add("note", GetType(String))
        table.Rows.Add("P1", 12.5, True, DBNull.Value)

        ' EncodeRow writes one field for each of the four columns, joined by |, and writes DBNull
        ' as ~.
        Dim row As String = EcommerceUploadFormatV2.EncodeRow(table.Rows(0), table.Columns)
        Assert.Equal("UDE=|MTIuNQ==|MQ==|~", row)

        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim file = Path.Combine(folder, "product_1.txt")
            IO.File.WriteAllText(file, row, New UTF8Encoding(False))
            ' The file is written without a byte order mark, so the hash covers the row text
            ' alone. With 4 as the second argument the row is too long, and Compute throws
            ' InvalidDataException.
            Assert.Equal("6d74efb62649032b47a170322675cd277688fa6a975e0da99ec1e8452e8756c9",
                         EcommerceUploadPayloadHasher.Compute(New String() {file}, 1024))
            Assert.Throws(Of InvalidDataException)(Function() EcommerceUploadPayloadHasher.Compute(New String() {file}, 4))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
