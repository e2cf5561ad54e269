''' <summary>
''' Checks two shared data helpers against a company file: pmsRunQuery returns how many rows a
''' statement changed, here the 2 of 3 parties with account type 1, and 0 when the statement fails,
''' while pmsFillDataTable returns the matching rows, or a table with no rows and no columns when
''' its query fails.
''' </summary>
Public Class CommonTests

    <Fact>
    Public Sub FillDataTableGivesTheEmptyTableOnABadQueryAndRunQueryCountsRows()
        Using company As New CompanyFile()
            company.Execute("INSERT INTO party(pcode,pname,accounttype) VALUES (1,'A',1),(2,'B',1),(3,'C',2)")
            Assert.Equal(2, lannoNo.mdlCommon.pmsRunQuery("UPDATE party SET city='Pune' WHERE accounttype=1", company.ConnectionString))
            Assert.Equal(0, lannoNo.mdlCommon.pmsRunQuery("UPDATE nosuchtable SET city='Pune'", company.ConnectionString))

            Dim rows = lannoNo.mdlCommon.pmsFillDataTable("SELECT pcode FROM party WHERE city='Pune'", company.ConnectionString)
            Assert.Equal(2, rows.Rows.Count)
            Dim failed = lannoNo.mdlCommon.pmsFillDataTable("SELECT * FROM nosuchtable", company.ConnectionString)
            Assert.Equal(0, failed.Rows.Count)
            Assert.Equal(0, failed.Columns.Count)
        End Using
    End Sub

End Class
