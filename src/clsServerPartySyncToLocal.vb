' Copies master tables from the server connection down to the local one, and sale data from the
' local connection up to the server, using OLE DB for both. Each sync method opens both
' connections and fills one DataTable per side. It collects the column names the two tables share
' into a bracketed list, then looks up each source row in the target table by key. The row becomes
' a literal INSERT or UPDATE statement, which RunQuery executes on the target connection.
' Per-table builders format each value through getInsertColValues or getUpdateColValues. The sync
' methods return affected-row counts, which SyncDownPartyData and UploadSale total and show in a
' message box.
Imports System.Data.OleDb
Public Class clsServerPartySyncToLocal

    Friend Class clsServerToLocalSync

        ''' <summary>
        ''' Runs the five down-syncs in a fixed order (PARTY, PartyCreditdetail, JobStatusMaster,
        ''' partydetail, STATE) and reports their counts. Each sync opens and closes its own
        ''' connections, so no transaction spans them. If one throws, the tables synced before it
        ''' keep their changes, the later ones are not run and no message is shown.
        ''' </summary>
        Public Function SyncDownPartyData(ByVal accessDb As String, ByVal sqlDb As String)

            Dim TotalPartyInserted As Integer
            Dim TotalPartyUpdated As Integer
            Dim TotalCreditDetail As Integer
            Dim TotalJobStatusInserted As Integer
            Dim TotalJobStatusUpdated As Integer
            Dim TotalPartyDetailInserted As Integer
            Dim TotalPartyDetailUpdated As Integer
            Dim TotalStateInserted As Integer
            Dim TotalStateUpdated As Integer
            Dim RetIntValues As New List(Of Integer)
            Dim RetIntValues1 As New List(Of Integer)
            Dim RetIntValues2 As New List(Of Integer)
            Dim RetIntValues3 As New List(Of Integer)
            Dim RetIntValues4 As New List(Of Integer)

            ' Each call returns its counts as [inserted, updated], read below by position.
            RetIntValues = SyncDown(accessDb, sqlDb)
            RetIntValues1 = SyncDown_PartyCreditDetail(accessDb, sqlDb)
            RetIntValues2 = SyncDown_PartyJobStatus(accessDb, sqlDb)
            RetIntValues3 = SyncDown_PartyDetail(accessDb, sqlDb)
            RetIntValues4 = SyncDown_State(accessDb, sqlDb)

            TotalPartyInserted = RetIntValues(0)
            TotalPartyUpdated = RetIntValues(1)
            ' SyncDown_PartyCreditDetail returns a one-element list holding only its insert count,
            ' so only index 0 exists here.
            TotalCreditDetail = RetIntValues1(0)
            TotalJobStatusInserted = RetIntValues2(0)
            TotalJobStatusUpdated = RetIntValues2(1)
            TotalPartyDetailInserted = RetIntValues3(0)
            TotalPartyDetailUpdated = RetIntValues3(1)
            TotalStateInserted = RetIntValues4(0)
            TotalStateUpdated = RetIntValues4(1)

            MsgBox("Total Party Inserted: " + TotalPartyInserted.ToString + System.Environment.NewLine + "Total Party Updated: " + TotalPartyUpdated.ToString + System.Environment.NewLine + "Total Party Credit: " + TotalCreditDetail.ToString + System.Environment.NewLine + "Total Job Status Inserted: " + TotalJobStatusInserted.ToString + System.Environment.NewLine + "Total Job Status Updated: " + TotalJobStatusUpdated.ToString + System.Environment.NewLine + "Total PartyDetail Inserted: " + TotalPartyDetailInserted.ToString + System.Environment.NewLine + "Total PartyDetail Updated: " + TotalPartyDetailUpdated.ToString + System.Environment.NewLine + "Total State Inserted: " + TotalStateInserted.ToString + System.Environment.NewLine + "Total State Updated: " + TotalStateUpdated.ToString)

        End Function


        ''' <summary>
        ''' Pushes sale headers and then sale details for an inclusive date range given as separate
        ''' day, month and year numbers. Each sync method builds the dates with New Date, so an
        ''' impossible day such as 31 in a 30-day month throws before any connection is opened.
        ''' </summary>
        Public Function UploadSale(accessDb As String, sqlDb As String, FromDateDay As Integer, FromDateMonth As Integer, FromDateYear As Integer, ToDateDay As Integer, ToDateMonth As Integer, ToDateYear As Integer)

            Dim TotalSaleInserted As Integer
            Dim TotalSaleUpdated As Integer
            Dim TotalSaleDetailInserted As Integer
            Dim TotalSaleDetailUpdated As Integer
            Dim RetIntValues As New List(Of Integer)

            ' Headers go first, so the detail sync runs against server SALE rows that already
            ' include this range.
            RetIntValues = SaleSyncToSqlServer(accessDb, sqlDb, FromDateDay, FromDateMonth, FromDateYear, ToDateDay, ToDateMonth, ToDateYear)
            TotalSaleInserted = RetIntValues(0)
            TotalSaleUpdated = RetIntValues(1)

            ' The list is reused; the header counts were already copied out above.
            RetIntValues = SaleDetailSyncToSqlServer(accessDb, sqlDb, FromDateDay, FromDateMonth, FromDateYear, ToDateDay, ToDateMonth, ToDateYear)
            TotalSaleDetailInserted = RetIntValues(0)
            TotalSaleDetailUpdated = RetIntValues(1)
            MsgBox("Total Sale Inserted: " + TotalSaleInserted.ToString + System.Environment.NewLine + "Total Sale Updated: " + TotalSaleUpdated.ToString + System.Environment.NewLine + "Total Sale Detail Inserted: " + TotalSaleDetailInserted.ToString + System.Environment.NewLine + "Total Sale Detail Updated: " + TotalSaleDetailUpdated.ToString + System.Environment.NewLine)

        End Function


        ''' <summary>
        ''' Brings PARTY rows from the server into the local table, keyed on pcode. Local rows that
        ''' are missing on the server are left as they are, since nothing is deleted. Returns
        ''' [inserted, updated], where each number is a sum of rows affected as reported by
        ''' RunQuery.
        ''' </summary>
        Public Function SyncDown(ByVal accessDb As String, ByVal sqlDb As String) As List(Of Integer)

            Dim RetIntValues As New List(Of Integer)


            Dim sql As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)


            accessCn.Open()
            SqlCn.Open()

            sql = "Select * FROM PARTY"
            Dim colnames As String = ""

            ' The same query text fills both tables. The connections are already open, so the
            ' adapters leave them open after Fill.
            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sql, SqlCn)
                sqladapter.Fill(sqldt)
            End Using

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            ' Keeps the server column order and takes only the names found in both tables.
            ' Example: server columns pcode, pname, gst and local columns pcode, pname give
            ' "[pcode], [pname]". A column found on only one side is never read or written.
            For Each dcs As DataColumn In sqldt.Columns
                For Each dca As DataColumn In accessdt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next

            Dim ins As Integer = 0
            Dim upd As Integer = 0

            For Each dr As DataRow In sqldt.Rows
                ' The key is inserted without quotes, so pcode must be numeric. Example: pcode 105
                ' gives the filter "pcode=105".
                Dim dr1 As DataRow() = accessdt.Select("pcode=" & dr("pcode").ToString, "")
                If dr1.Length = 0 Then
                    sql = InsertQuery(colnames, sqldt, dr)
                    ' No match locally means an INSERT, and one or more matches mean an UPDATE.
                    ' Both run on the local connection.
                    ins += RunQuery(sql, accessCn)
                Else
                    sql = UpdateQuery(colnames, sqldt, dr)
                    upd += RunQuery(sql, accessCn)
                End If
            Next
            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            RetIntValues.Add(upd)
            Return RetIntValues
        End Function


        ''' <summary>
        ''' Builds one INSERT for [PARTY]. It reuses cols as the column list and then rebuilds each
        ''' bare name by splitting on commas and stripping brackets and spaces. The name is used to
        ''' look up the column type in dt, and the value is taken from r. Example: cols "[pcode],
        ''' [pname]" with values 7 and X'Y gives "INSERT INTO [PARTY]([pcode], [pname]) VALUES
        ''' (7,'X''Y')". ForSql False makes dates # literals.
        ''' </summary>
        Private Function InsertQuery(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "INSERT INTO [PARTY](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, False)
            Next
            ' Every value piece ends with a comma, so cutting at the last comma removes the
            ' trailing one. If cols is empty, the lookup dt.Columns("") returns Nothing and the
            ' loop throws before this line is reached.
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Builds an UPDATE for [PARTY] from "[col]=value," pieces over the shared columns. An
        ''' entry whose lower-case text equals "[pcode]" is left out of the SET list.
        ''' </summary>
        Private Function UpdateQuery(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "UPDATE [PARTY] SET "
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                If s.ToLower = "[pcode]" Then Continue For
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getUpdateColValues(str, dt.Columns(str).DataType.ToString, r, False)
            Next
            ' The WHERE clause uses the raw pcode value without quotes, the same way as the lookup
            ' filter in SyncDown.
            ret = ret.Substring(0, ret.LastIndexOf(",")) & " WHERE [PCODE]=" & r("pcode").ToString
            Return ret
        End Function

        ''' <summary>
        ''' Replaces the whole local PartyCreditdetail table with the server rows, so it only ever
        ''' inserts and returns a single count. The server rows are read before the local delete.
        ''' Nothing restores the deleted rows if a later insert fails.
        ''' </summary>
        Public Function SyncDown_PartyCreditDetail(ByVal accessDb As String, ByVal sqlDb As String) As List(Of Integer)

            Dim RetIntValues As New List(Of Integer)


            Dim sql As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)


            accessCn.Open()
            SqlCn.Open()

            sql = "Select * FROM PartyCreditdetail"
            Dim colnames As String = ""

            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sql, SqlCn)
                sqladapter.Fill(sqldt)
            End Using
            ' Because the delete runs before the local Fill, accessdt gets the table's columns but
            ' no rows. It is used only to find the shared column names.
            RunQuery("DELETE FROM PARTYCREDITDETAIL", accessCn)

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            For Each dcs As DataColumn In sqldt.Columns
                For Each dca As DataColumn In accessdt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next

            Dim ins As Integer = 0
            Dim upd As Integer = 0

            ' Every server row is inserted with no key lookup, since the local table was just
            ' emptied.
            For Each dr As DataRow In sqldt.Rows
                sql = InsertQueryPartyCreditDetail(colnames, sqldt, dr)
                ins += RunQuery(sql, accessCn)
            Next
            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            Return RetIntValues
        End Function

        ''' <summary>
        ''' Same builder pattern as InsertQuery, writing to [PartyCreditdetail] with # date
        ''' literals.
        ''' </summary>
        Private Function InsertQueryPartyCreditDetail(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "INSERT INTO [PartyCreditdetail](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, False)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Syncs JobStatusMaster from the server to the local table, keyed on SerialNo. It follows
        ''' the same find-then-insert-or-update flow as SyncDown and returns [inserted, updated].
        ''' </summary>
        Public Function SyncDown_PartyJobStatus(ByVal accessDb As String, ByVal sqlDb As String) As List(Of Integer)

            Dim RetIntValues As New List(Of Integer)


            Dim sql As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)


            accessCn.Open()
            SqlCn.Open()

            sql = "Select * FROM JobStatusMaster"
            Dim colnames As String = ""

            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sql, SqlCn)
                sqladapter.Fill(sqldt)
            End Using

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            For Each dcs As DataColumn In sqldt.Columns
                For Each dca As DataColumn In accessdt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next

            Dim ins As Integer = 0
            Dim upd As Integer = 0

            For Each dr As DataRow In sqldt.Rows
                ' SerialNo is inserted without quotes, so it must be numeric. Example: 12 gives
                ' "SerialNo=12".
                Dim dr1 As DataRow() = accessdt.Select("SerialNo=" & dr("SerialNo").ToString, "")
                If dr1.Length = 0 Then
                    sql = InsertQueryPartyJobStatus(colnames, sqldt, dr)
                    ins += RunQuery(sql, accessCn)
                Else
                    sql = UpdateQueryPartyJobStatus(colnames, sqldt, dr)
                    upd += RunQuery(sql, accessCn)
                End If
            Next
            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            RetIntValues.Add(upd)
            Return RetIntValues
        End Function

        ''' <summary>
        ''' Builds an INSERT for [JobStatusMaster] in the same way as InsertQuery, with ForSql
        ''' False, so dates are written as # literals.
        ''' </summary>
        Private Function InsertQueryPartyJobStatus(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "INSERT INTO [JobStatusMaster](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, False)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Builds an UPDATE for [JobStatusMaster] that is run on the local connection. ForSql True
        ''' is passed, so date values are written as quoted 'yyyy-MM-dd' or 'yyyy-MM-dd HH:mm:ss'
        ''' text rather than # literals.
        ''' </summary>
        Private Function UpdateQueryPartyJobStatus(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "UPDATE [JobStatusMaster] SET "
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                If s.ToLower = "[SerialNo]" Then Continue For
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getUpdateColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ' The WHERE clause compares SerialNo with its raw value without quotes.
            ret = ret.Substring(0, ret.LastIndexOf(",")) & " WHERE [SerialNo]=" & r("SerialNo").ToString
            Return ret
        End Function

        ''' <summary>
        ''' Syncs partydetail from the server down, keyed on pcode, with the same flow and
        ''' [inserted, updated] result as SyncDown.
        ''' </summary>
        Public Function SyncDown_PartyDetail(ByVal accessDb As String, ByVal sqlDb As String) As List(Of Integer)

            Dim RetIntValues As New List(Of Integer)


            Dim sql As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)


            accessCn.Open()
            SqlCn.Open()

            sql = "Select * FROM partydetail"
            Dim colnames As String = ""

            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sql, SqlCn)
                sqladapter.Fill(sqldt)
            End Using

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            For Each dcs As DataColumn In sqldt.Columns
                For Each dca As DataColumn In accessdt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next

            Dim ins As Integer = 0
            Dim upd As Integer = 0

            For Each dr As DataRow In sqldt.Rows
                ' The pcode value goes into the filter without quotes, as it does for PARTY.
                Dim dr1 As DataRow() = accessdt.Select("pcode=" & dr("pcode").ToString, "")
                If dr1.Length = 0 Then
                    sql = InsertQueryPartyDetail(colnames, sqldt, dr)
                    ins += RunQuery(sql, accessCn)
                Else
                    sql = UpdateQueryPartyDetail(colnames, sqldt, dr)
                    upd += RunQuery(sql, accessCn)
                End If
            Next
            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            RetIntValues.Add(upd)
            Return RetIntValues
        End Function

        ''' <summary>
        ''' Builds an INSERT for [PartyDetail], with dates written as # literals because ForSql is
        ''' False.
        ''' </summary>
        Private Function InsertQueryPartyDetail(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "INSERT INTO [PartyDetail](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, False)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Builds an UPDATE for [PartyDetail]. ForSql True means dates are written as quoted text
        ''' even though the target is the local connection. An entry equal to "[pcode]" in lower
        ''' case is left out of the SET list.
        ''' </summary>
        Private Function UpdateQueryPartyDetail(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "UPDATE [PartyDetail] SET "
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                If s.ToLower = "[pcode]" Then Continue For

                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getUpdateColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & " WHERE [pcode]=" & r("pcode").ToString
            Return ret
        End Function

        ''' <summary>
        ''' Syncs STATE from the server down, keyed on a numeric stateno, with the same flow and
        ''' [inserted, updated] result as SyncDown.
        ''' </summary>
        Public Function SyncDown_State(ByVal accessDb As String, ByVal sqlDb As String) As List(Of Integer)

            Dim RetIntValues As New List(Of Integer)


            Dim sql As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)


            accessCn.Open()
            SqlCn.Open()

            sql = "Select * FROM [STATE]"
            Dim colnames As String = ""

            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sql, SqlCn)
                sqladapter.Fill(sqldt)
            End Using

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            For Each dcs As DataColumn In sqldt.Columns
                For Each dca As DataColumn In accessdt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next

            Dim ins As Integer = 0
            Dim upd As Integer = 0

            For Each dr As DataRow In sqldt.Rows
                ' Example: stateno 9 gives the filter "stateno=9", with the value not quoted.
                Dim dr1 As DataRow() = accessdt.Select("stateno=" & dr("stateno").ToString, "")
                If dr1.Length = 0 Then
                    sql = InsertQueryState(colnames, sqldt, dr)
                    ins += RunQuery(sql, accessCn)
                Else
                    sql = UpdateQueryState(colnames, sqldt, dr)
                    upd += RunQuery(sql, accessCn)
                End If
            Next
            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            RetIntValues.Add(upd)
            Return RetIntValues
        End Function

        ''' <summary>
        ''' Builds an INSERT for [State], with dates written as # literals.
        ''' </summary>
        Private Function InsertQueryState(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "INSERT INTO [State](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, False)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Builds an UPDATE for [State], with dates written as quoted text because ForSql is True.
        ''' The WHERE clause matches the raw stateno value.
        ''' </summary>
        Private Function UpdateQueryState(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "UPDATE [State] SET "
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                If s.ToLower = "[stateno]" Then Continue For
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getUpdateColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & " WHERE [stateno]=" & r("stateno").ToString
            Return ret
        End Function


        ''' <summary>
        ''' Reverses the direction of the down-syncs. Local SALE rows in the range are the source,
        ''' and the server SALE table is the target, keyed on invno as text. Each side gets its own
        ''' dialect of the date filter. Returns [inserted, updated] and also runs one extra delete
        ''' on the server for each source row.
        ''' </summary>
        Public Function SaleSyncToSqlServer(ByVal accessDb As String, ByVal sqlDb As String, ByVal FromDateDay As Integer, ByVal FromDateMonth As Integer, ByVal FromDateYear As Integer, ByVal ToDateDay As Integer, ByVal ToDateMonth As Integer, ByVal ToDateYear As Integer) As List(Of Integer)
            Dim RetIntValues As New List(Of Integer)

            Dim sql As String = ""
            Dim sqlNew As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            Dim fdt As DateTime = New Date(FromDateYear, FromDateMonth, FromDateDay)
            Dim tdt As DateTime = New Date(ToDateYear, ToDateMonth, ToDateDay)
            accessCn.Open()
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)
            SqlCn.Open()
            ' The local query uses #MM/dd/yyyy# literals, which stand for midnight. A local
            ' INVDATE with a time later on the end day therefore falls outside this range. The
            ' server query below casts INVDATE to a date and compares whole days against
            ' 'yyyy-MM-dd' strings.
            sql = "Select * FROM SALE WHERE INVDATE >=#" & fdt.ToString("MM/dd/yyyy") & "# AND INVDATE<=#" & tdt.ToString("MM/dd/yyyy") & "#"
            sqlNew = "Select * FROM SALE WHERE CAST(INVDATE AS DATE)>='" & fdt.ToString("yyyy-MM-dd") & "' AND CAST(INVDATE AS DATE)<='" & tdt.ToString("yyyy-MM-dd") & "'"
            Dim colnames As String = ""

            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sqlNew, SqlCn)
                sqladapter.Fill(sqldt)
            End Using

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            ' Local columns form the outer loop here, so the shared list follows the local column
            ' order.
            For Each dcs As DataColumn In accessdt.Columns
                For Each dca As DataColumn In sqldt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next
            Dim ins As Integer = 0
            Dim upd As Integer = 0


            For Each dr As DataRow In accessdt.Rows
                ' invno is quoted, and any single quote in it is doubled. Example: A'1 gives
                ' "invno='A''1'".
                Dim dr1 As DataRow() = sqldt.Select("invno='" & dr("invno").ToString.Replace("'", "''") & "'", "")
                If dr1.Length = 0 Then
                    sql = InsertQuerySale(colnames, accessdt, dr)
                    ' Both the insert and the update run on the server connection, with ForSql
                    ' True in the builders.
                    ins += RunQuery(sql, SqlCn)
                Else
                    sql = UpdateQuerySale(colnames, accessdt, dr)
                    upd += RunQuery(sql, SqlCn)
                End If
                ' For every local sale row, whether it was inserted or updated, this deletes
                ' server rows in XXX whose name is 'party' and whose no equals the row's pcode as
                ' quoted text. The deleted count is not added to any total.
                RunQuery("Delete from XXX where name='party' and no='" & dr("pcode").ToString & "'", SqlCn)
            Next
            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            RetIntValues.Add(upd)
            Return RetIntValues
        End Function

        ''' <summary>
        ''' Builds an INSERT for [SALE] on the server. ForSql True gives quoted 'yyyy-MM-dd' date
        ''' values, with the time added when it is not midnight.
        ''' </summary>
        Private Function InsertQuerySale(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "INSERT INTO [SALE](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Builds an UPDATE for [SALE]. An entry equal to "[invno]" in lower case is left out of
        ''' the SET list, and the WHERE clause matches invno as quoted text with single quotes
        ''' doubled.
        ''' </summary>
        Private Function UpdateQuerySale(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "UPDATE [SALE] SET "
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                If s.ToLower = "[invno]" Then Continue For
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getUpdateColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & " WHERE [INVNO]='" & r("invno").ToString.Replace("'", "''") & "'"


            Return ret
        End Function


        ''' <summary>
        ''' Pushes local SALEDETAIL rows whose parent SALE header falls in the date range to the
        ''' server. Rows are matched on the composite key invno, PNO1 and BATCHNO. Returns
        ''' [inserted, updated].
        ''' </summary>
        Public Function SaleDetailSyncToSqlServer(ByVal accessDb As String, ByVal sqlDb As String, ByVal FromDateDay As Integer, ByVal FromDateMonth As Integer, ByVal FromDateYear As Integer, ByVal ToDateDay As Integer, ByVal ToDateMonth As Integer, ByVal ToDateYear As Integer) As List(Of Integer)
            Dim RetIntValues As New List(Of Integer)

            Dim sql As String = ""
            Dim sqlNew As String = ""
            Dim accessdt As New DataTable
            Dim sqldt As New DataTable
            Dim fdt As DateTime = New Date(FromDateYear, FromDateMonth, FromDateDay)
            Dim tdt As DateTime = New Date(ToDateYear, ToDateMonth, ToDateDay)
            Dim accessCn As New System.Data.OleDb.OleDbConnection(accessDb)
            accessCn.Open()
            Dim SqlCn As New System.Data.OleDb.OleDbConnection(sqlDb)
            SqlCn.Open()
            ' Selecting only B.* makes both tables hold detail columns alone. The join exists only
            ' so the rows can be filtered by the header's INVDATE, using the same two date
            ' syntaxes as SaleSyncToSqlServer.
            sql = "Select B.* FROM SALE A INNER JOIN SALEDETAIL B ON A.INVNO=B.INVNO WHERE A.INVDATE >=#" & fdt.ToString("MM/dd/yyyy") & "# AND A.INVDATE<=#" & tdt.ToString("MM/dd/yyyy") & "#"
            sqlNew = "Select B.* FROM SALE A INNER JOIN SALEDETAIL B ON A.INVNO=B.INVNO WHERE CAST(A.INVDATE AS DATE) >='" & fdt.ToString("yyyy-MM-dd") & "' AND CAST(A.INVDATE AS DATE)<='" & tdt.ToString("yyyy-MM-dd") & "'"
            Dim colnames As String = ""

            Using sqladapter As New System.Data.OleDb.OleDbDataAdapter(sqlNew, SqlCn)
                sqladapter.Fill(sqldt)
            End Using

            Using accessadapter As New System.Data.OleDb.OleDbDataAdapter(sql, accessCn)
                accessadapter.Fill(accessdt)
            End Using

            For Each dcs As DataColumn In accessdt.Columns
                For Each dca As DataColumn In sqldt.Columns
                    If dcs.ColumnName = dca.ColumnName Then
                        If colnames = "" Then colnames = "[" & dcs.ColumnName & "]" Else colnames = colnames & ", [" & dcs.ColumnName & "]"
                    End If
                Next
            Next
            Dim ins As Integer = 0
            Dim upd As Integer = 0


            For Each dr As DataRow In accessdt.Rows
                ' PNO1 is not quoted, so it must be numeric, while invno and BATCHNO are quoted
                ' with single quotes doubled. Example: S1, 4 and B'2 give "invno='S1' AND PNO1=4
                ' AND BATCHNO='B''2'".
                Dim dr1 As DataRow() = sqldt.Select("invno='" & dr("invno").ToString.Replace("'", "''") & "' AND PNO1=" & dr("PNO1").ToString & " AND BATCHNO='" & dr("BATCHNO").ToString().Replace("'", "''") & "'", "")
                If dr1.Length = 0 Then
                    sql = InsertQuerySaleDetail(colnames, accessdt, dr)
                    ins += RunQuery(sql, SqlCn)
                Else
                    sql = UpdateQuerySaleDetail(colnames, accessdt, dr)
                    upd += RunQuery(sql, SqlCn)
                End If
            Next

            accessdt.Dispose()
            sqldt.Dispose()
            accessCn.Close()
            SqlCn.Close()
            RetIntValues.Add(ins)
            RetIntValues.Add(upd)
            Return RetIntValues
        End Function

        ''' <summary>
        ''' Builds an INSERT for [SALEDETAIL] on the server, with quoted date text because ForSql is
        ''' True.
        ''' </summary>
        Private Function InsertQuerySaleDetail(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String

            Dim ret As String = "INSERT INTO [SALEDETAIL](" & cols & ") VALUES ("
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getInsertColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ret = ret.Substring(0, ret.LastIndexOf(",")) & ")"
            Return ret
        End Function

        ''' <summary>
        ''' Builds an UPDATE for [SALEDETAIL]. Only an "[invno]" entry is left out of the SET list,
        ''' so PNO1 and BATCHNO are written back with the same values they are matched on.
        ''' </summary>
        Private Function UpdateQuerySaleDetail(ByVal cols As String, ByVal dt As DataTable, ByVal r As DataRow) As String
            Dim ret As String = "UPDATE [SALEDETAIL] SET "
            Dim fields() As String = cols.Split(",")
            For Each s As String In fields
                If s.ToLower = "[invno]" Then Continue For
                Dim str As String = s.Replace("[", "").Replace("]", "").Trim
                ret += getUpdateColValues(str, dt.Columns(str).DataType.ToString, r, True)
            Next
            ' The WHERE clause repeats the three-part key used by the lookup in
            ' SaleDetailSyncToSqlServer.
            ret = ret.Substring(0, ret.LastIndexOf(",")) & " WHERE [INVNO]='" & r("invno").ToString.Replace("'", "''") & "' AND [PNO1]=" & r("PNO1").ToString & " AND BATCHNO='" & r("BATCHNO").ToString().Replace("'", "''") & "'"
            Return ret
        End Function

        ''' <summary>
        ''' Returns one value literal followed by a comma, ready to append to a VALUES list.
        ''' DataType is the full type name from Type.ToString, such as System.Int32. Null checks
        ''' come before the type branches, so a null never reaches the formatting branches.
        ''' </summary>
        Private Function getInsertColValues(ByVal colname As String, ByVal DataType As String, ByVal r As DataRow, Optional ByVal ForSql As Boolean = False) As String
            Dim strRet As String = ""
            ' Null text is stored as an empty string and any other null, such as a number or a boolean,
            ' as 0. Only dates keep NULL, so other nulls are not preserved by either direction.
            If IsDBNull(r(colname)) And DataType = "System.String" Then
                strRet = "'',"
            ElseIf IsDBNull(r(colname)) And DataType = "System.DateTime" Then
                strRet = "NULL,"
            ElseIf IsDBNull(r(colname)) Then
                strRet = "0,"
            ElseIf DataType = "System.String" Then
                ' Text is wrapped in single quotes with any embedded quote doubled. Example: X'Y
                ' becomes 'X''Y',.
                strRet = "'" & r(colname).ToString.Replace("'", "''") & "',"
            ElseIf (DataType = "int" Or DataType = "System.Int16" Or DataType = "System.Int32" Or DataType = "System.Double") Then
                ' Int16, Int32 and Double values are written bare through ToString, which uses the
                ' current culture.
                strRet = r(colname).ToString & ","
            ElseIf DataType = "System.DateTime" Then
                ' With ForSql set, the result is quoted text for the server connection; otherwise
                ' it is a # date literal.
                If ForSql Then
                    ' A value at exactly midnight is written as a date only: quoted yyyy-MM-dd
                    ' when ForSql is set, #MM/dd/yyyy# otherwise. Another value keeps its date and
                    ' time; a time of day alone (a date before 1901) is written as the time only.
                    If Convert.ToDateTime(r(colname)).TimeOfDay.TotalSeconds = 0 Then
                        strRet = "'" & Convert.ToDateTime(r(colname)).ToString("yyyy-MM-dd") & "',"
                    Else
                        ' Example: a value at 14:30:00 in a year after 1900 gives 'yyyy-MM-dd
                        ' 14:30:00' with the date filled in. A value in 1900 or earlier gives
                        ' '14:30:00'.
                        strRet = "'" & Convert.ToDateTime(r(colname)).ToString(If(Convert.ToDateTime(r(colname)).Year > 1900, "yyyy-MM-dd HH:mm:ss", "HH:mm:ss")) & "',"
                    End If
                Else
                    If Convert.ToDateTime(r(colname)).TimeOfDay.TotalSeconds = 0 Then
                        strRet = "#" & Convert.ToDateTime(r(colname)).ToString("MM/dd/yyyy") & "#,"
                    Else
                        strRet = "#" & Convert.ToDateTime(r(colname)).ToString(If(Convert.ToDateTime(r(colname)).Year > 1900, "MM/dd/yyyy HH:mm:ss", "HH:mm:ss")) & "#,"
                    End If
                End If
            ElseIf DataType = "System.Boolean" Then
                ' The late-bound comparison with False gives 0 or 1, and IIf's Object result is
                ' concatenated as that digit.
                strRet = IIf(r(colname) = False, 0, 1) & ","
            Else
                ' Any type not tested above, such as Decimal or Int64, is written through ToString
                ' with no quotes.
                strRet = r(colname).ToString & ","
            End If
            Return strRet
        End Function

        ''' <summary>
        ''' Applies the same null and type rules as getInsertColValues, but each piece is
        ''' "[col]=value,", ready to append to a SET list. Example: a Double column rate holding 2.5
        ''' gives "[rate]=2.5,".
        ''' </summary>
        Private Function getUpdateColValues(ByVal colname As String, ByVal DataType As String, ByVal r As DataRow, Optional ByVal ForSql As Boolean = False) As String
            Dim strRet As String = ""
            If IsDBNull(r(colname)) And DataType = "System.String" Then
                strRet = "[" & colname & "]=" & "'',"
            ElseIf IsDBNull(r(colname)) And DataType = "System.DateTime" Then
                strRet = "[" & colname & "]=" & "NULL,"
            ElseIf IsDBNull(r(colname)) Then
                strRet = "[" & colname & "]=0,"
            ElseIf DataType = "System.String" Then
                strRet = "[" & colname & "]=" & "'" & r(colname).ToString.Replace("'", "''") & "',"
            ElseIf (DataType = "int" Or DataType = "System.Int16" Or DataType = "System.Int32" Or DataType = "System.Double") Then
                strRet = "[" & colname & "]=" & r(colname).ToString & ","
            ElseIf DataType = "System.DateTime" Then
                ' ForSql False gives # literals; ForSql True, in the Else branch, gives quoted
                ' 'yyyy-MM-dd' text. The midnight, after-1900 and time-only cases match the insert
                ' formatter.
                If ForSql = False Then
                    If Convert.ToDateTime(r(colname)).TimeOfDay.TotalSeconds = 0 Then
                        strRet = "[" & colname & "]=" & "#" & Convert.ToDateTime(r(colname)).ToString("MM/dd/yyyy") & "#,"
                    Else
                        strRet = "[" & colname & "]=" & "#" & Convert.ToDateTime(r(colname)).ToString(If(Convert.ToDateTime(r(colname)).Year > 1900, "MM/dd/yyyy HH:mm:ss", "HH:mm:ss")) & "#,"
                    End If

                Else
                    If Convert.ToDateTime(r(colname)).TimeOfDay.TotalSeconds = 0 Then
                        strRet = "[" & colname & "]=" & "'" & Convert.ToDateTime(r(colname)).ToString("yyyy-MM-dd") & "',"
                    Else
                        strRet = "[" & colname & "]=" & "'" & Convert.ToDateTime(r(colname)).ToString(If(Convert.ToDateTime(r(colname)).Year > 1900, "yyyy-MM-dd HH:mm:ss", "HH:mm:ss")) & "',"
                    End If
                End If
            ElseIf DataType = "System.Boolean" Then
                ' Example: True gives "[col]=1," and False gives "[col]=0,".
                strRet = "[" & colname & "]=" & IIf(r(colname) = False, 0, 1) & ","
            Else
                ' Other types are written bare through ToString, as in the insert formatter.
                strRet = "[" & colname & "]=" & r(colname).ToString & ","
            End If
            Return strRet
        End Function

        ''' <summary>
        ''' Runs one statement on an already open connection and returns the affected-row count from
        ''' ExecuteNonQuery. The sync methods add these counts together. Any exception from the
        ''' statement propagates to the calling sync method.
        ''' </summary>
        Private Function RunQuery(ByVal sql As String, ByVal con As System.Data.OleDb.OleDbConnection) As Integer
            Dim RowsAffected As Integer = 0
            Using cmd As New System.Data.OleDb.OleDbCommand(sql, con)
                RowsAffected = cmd.ExecuteNonQuery
            End Using
            Return RowsAffected
        End Function

    End Class
End Class
