Imports System.Data.OleDb
Imports pmsCommonNet4.psub

Public Class mkm_party_product_saledetail

    Sub mkm_SaleDetail(ByVal constring As String, ByVal Tbl As String, ByVal pcode As String, Optional ByVal party As String = "0")
        On Error Resume Next

    End Sub
    Sub asGetMissingInvList(ByVal loc As String, ByVal conStr As String)

        Dim tmpLoc As String
        Dim tmp As String = ""
        Dim tmpAr() As String
        ' The last path segment, file name included, goes into the log name. A path with no
        ' backslash is used whole, and the log then goes under the startup folder.
        tmpAr = Split(loc, "\")
        tmp = tmpAr(tmpAr.Length - 1)
        If loc.Contains("\") Then
            tmpLoc = loc.Substring(0, loc.LastIndexOf("\"))
        Else
            tmpLoc = Application.StartupPath
        End If

        Dim cn As New OleDbConnection
        Dim adp As New OleDbDataAdapter
        Dim str As String

        str = tmpLoc & "\OPERATION"
        If IO.Directory.Exists(str) = False Then IO.Directory.CreateDirectory(str)

        str = tmpLoc & "\OPERATION\PMSLOG"
        If IO.Directory.Exists(str) = False Then IO.Directory.CreateDirectory(str)

        str = tmpLoc & "\OPERATION\PMSLOG\INVMISSING"
        If IO.Directory.Exists(str) = False Then IO.Directory.CreateDirectory(str)
        ' There is one log per database name per day. For example, loc "C:\data\shop.mdb" gives
        ' "C:\data\OPERATION\PMSLOG\INVMISSING\sale_shop.mdb_" followed by the day, month and
        ' two-digit year.
        str = str & "\" & "sale" & "_" & tmp & "_" & Format(Now.Date, "ddMMyy") & ".xml"

        ' An existing log ends the scan for the day. A log is written only when gaps are found, so
        ' a day with none rescans on every call.
        If IO.File.Exists(str) = True Then
            Exit Sub
        End If


        Try

            Dim salList As New DataTable

            Dim newSerList As DataTable
            Dim newMissList As DataTable

            Dim temprowsers As DataRow()
            Dim temprowsserchk As DataRow
            Dim temprowsmiss As DataRow()
            Dim temprowmissdd As DataRow()
            Dim temprowmissinvch As DataRow

            Dim combind3 As String
            Dim rowscombine3 As DataRow()
            Dim checkrows As DataRow()
            Dim combindserser As String
            Dim rwsserser As DataRow()
            Dim rwsserser2 As DataRow()
            Dim datecheckresult As DataRow()
            Dim datecheckmiss As DataRow()

            Dim NewRowj As DataRow
            Dim tempR As String
            Dim tempser1 As String
            Dim tempser2 As String

            Dim tmpMaxDate As Object
            Dim datecheckseries As DataRow()
            Dim checkseries As DataRow()
            Dim newinvstartsr As Long
            Dim previnvstartsr As Long
            Dim newinvcs As Long
            Dim previnvcs As Long
            Dim prevdate As Date
            Dim newdate As Date

            Dim Count As Integer
            Dim tempmiss As String
            Dim misscount As Integer
            Dim start_1 As Long
            Dim end_1 As Long
            Dim newAddRowMiss As DataRow
            Dim tempID As String
            Dim result As Integer

            Dim tmpStr As String = ""

            Dim cmd As String

            tmpStr = "asGetMissginInvList"
            tmpStr += vbNewLine & Now.ToString & " Query Making"
            ' Rows come newest first, so csno runs downward within a series, as the walk below
            ' needs.
            cmd = "select  invno, invdate, seriesname, csno   from sale order by invdate desc, csno desc"
            tmpStr += vbNewLine & Now.ToString & " DB Opening"

            cn.ConnectionString = conStr
            cn.Open()

            tmpStr += vbNewLine & Now.ToString & " Query Running"
            adp = New OleDbDataAdapter(cmd, cn)
            adp.Fill(salList)
            tmpStr += vbNewLine & Now.ToString & " Query Running End"

            newSerList = New DataTable

            newSerList = salList.DefaultView.ToTable(True, "seriesname")

            newSerList.Columns.Add(New DataColumn("invdate", GetType(DateTime)))

            newMissList = New DataTable
            newMissList.TableName = "tableMissing"
            newMissList.Columns.Add(New DataColumn("mSeries", GetType(String)))
            newMissList.Columns.Add(New DataColumn("mCsno", GetType(String)))
            newMissList.Columns.Add(New DataColumn("mInvno", GetType(String)))
            newMissList.Columns.Add(New DataColumn("mInvDate", GetType(DateTime)))


            For Each misrower As DataRow In newSerList.Rows

                tmpMaxDate = salList.Compute("max(invdate)", "seriesname='" & misrower("seriesname").ToString & "'")
                misrower("invdate") = tmpMaxDate
                tmpMaxDate = Nothing

                tempR = misrower("seriesname").ToString
                previnvstartsr = 0
                previnvcs = 0
                misscount = 0

                Dim ViewSaleList As New DataTable
                Dim viewasm As New DataView
                ' The filter set here stays on the table's DefaultView until the next series
                ' replaces it. The sort that the gap search of an earlier series left on it is
                ' cleared, so every series is read in the query's order.
                viewasm = salList.DefaultView
                viewasm.RowFilter = "seriesname='" & tempR & "'"
                viewasm.Sort = ""


                Dim tempListSale As New DataTable
                tempListSale.Clear()
                tempListSale.Dispose()
                tempListSale = New DataTable
                tempListSale = viewasm.ToTable
                ViewSaleList = salList

                For counter As Integer = 0 To tempListSale.Rows.Count - 1
                    If counter > 0 Then
                        ' previnvstartsr holds the previous row's csno and previnvcs the current
                        ' row's, so a gap only shows when csno runs downward. For example, 105
                        ' then 101 gives 4, and 102 to 104 are missing.
                        previnvcs = Val(tempListSale.Rows(counter)("csno").ToString)
                        ' A row with no date is skipped and never becomes the previous row. A null
                        ' date or csno on a series' first row throws at the assignments below and
                        ' ends in the Catch.
                        If IsDBNull(tempListSale.Rows(counter)("invdate")) Then
                            Continue For
                        Else
                            newdate = tempListSale.Rows(counter)("invdate")
                        End If

                        ' Only rows up to the first change of date are compared. A gap across that
                        ' change is still recorded, and then the series is done.
                        If prevdate.Date <> newdate.Date Then
                            If (previnvstartsr - previnvcs) > 1 Then

                                misscount = 1

                            Else
                                Exit For
                            End If
                        End If
                    End If

                    If tempR = tempListSale.Rows(counter)("seriesname") Then
                        If counter > 0 Then
                            ' A zero difference (a repeated csno) or a negative step records
                            ' nothing.
                            Select Case CInt(previnvstartsr - previnvcs)
                                Case Is > 1
                                    Select Case CInt(previnvstartsr - previnvcs)
                                        ' A difference over 10 is stored as one text range instead
                                        ' of single numbers. For example, 120 then 105 in series A
                                        ' gives "A106 To A119" in both mCsno and mInvno.
                                        Case Is > 10
                                            NewRowj = newMissList.NewRow
                                            newMissList.Rows.Add(NewRowj)

                                            NewRowj(0) = tempR
                                            NewRowj(1) = tempR & Val(previnvcs + 1).ToString & " To " & Val(previnvstartsr - 1).ToString
                                            NewRowj(2) = tempR & Val(previnvcs + 1).ToString & " To " & Val(previnvstartsr - 1).ToString
                                            NewRowj(3) = tempListSale.Rows(counter)("invdate")

                                        Case Else

                                            Dim viewsa As DataView
                                            viewsa = salList.DefaultView
                                            ' This is the same shared DefaultView that carries the
                                            ' series filter, and Find needs this sort key. The
                                            ' next series clears it before its rows are read.
                                            viewsa.Sort = "invno"

                                            For miss As Integer = previnvcs + 1 To previnvstartsr - 1
                                                Dim ssnocheck As Integer = -1
                                                ' The invno searched for is the series name followed
                                                ' by the number. A number is listed only when no
                                                ' such invoice is visible through the filtered view.
                                                ssnocheck = viewsa.Find(tempR & miss.ToString)
                                                If ssnocheck > -1 Then
                                                Else
                                                    NewRowj = newMissList.NewRow
                                                    newMissList.Rows.Add(NewRowj)
                                                    NewRowj(0) = tempR
                                                    NewRowj(1) = miss
                                                    NewRowj(2) = tempR & miss.ToString
                                                    NewRowj(3) = tempListSale.Rows(counter)("invdate")

                                                End If
                                            Next
                                    End Select
                                Case Else

                            End Select
                        End If
                        previnvstartsr = tempListSale.Rows(counter)("csno")
                        prevdate = tempListSale.Rows(counter)("invdate")
                    End If
                    If misscount = 1 Then
                        Exit For
                    End If
                Next
            Next


            If newMissList.Rows.Count > 0 Then
                ' WriteSchema keeps the column types, so the file loads back into a DataTable with
                ' the same columns.
                newMissList.WriteXml(str, XmlWriteMode.WriteSchema, True)
            End If
            adp.Dispose()
            cn.Close()

            tmpStr += vbNewLine & Now.ToString

        Catch ex As Exception

            ' Any failure shows the message and closes the whole application.
            MsgBox(ex.Message)
            adp.Dispose()
            cn.Close()
            Application.Exit()
            Exit Sub

        End Try

    End Sub
End Class
