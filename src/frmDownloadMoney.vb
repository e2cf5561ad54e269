' Downloads online money receipts from a web service for a date range, lists them in a grid, and
' imports the ticked ones into the local money and money-detail tables over OleDb. btnSearch_Click
' fills the form-level dataset dsOnlineOrders, and btnDownload_Click later reads that dataset by
' receipt number, so a search must run before a download. Each imported receipt gets the next free
' local number. Its header and detail rows are then inserted, and the service is told which web
' receipt was taken. The option menu items only change a label's text, and the checkbox ticks or
' clears every grid row at once.
Imports System.Data.OleDb
Imports lannoNo.mdlCommon
Public Class frmDownloadMoney
    ''' <summary>
    ''' Handles left clicks on both the button and the label, using the late-bound sender. It
    ''' attaches cmsEcommDownloadOption as the sender's context menu and opens it at the click
    ''' point. Any error raised here is passed over because of On Error Resume Next.
    ''' </summary>
    Private Sub btnShowEcommerceDownloadOption_MouseClick(sender As Object, e As MouseEventArgs) Handles btnShowEcommerceDownloadOption.MouseClick, lblEcommDownOption.MouseClick
        On Error Resume Next

        If e.Button = MouseButtons.Left Then
            sender.ContextMenuStrip = Nothing
            sender.ContextMenuStrip = cmsEcommDownloadOption
            cmsEcommDownloadOption.Show(sender, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Each option item copies its own caption into lblEcommDownOption, so the label shows the
    ''' chosen option.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub
    Private Sub DownloadedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadedToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub
    Private Sub AllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub
    ''' <summary>
    ''' Asks the service for receipts between the two picker dates and lists the tblMoney rows in
    ''' the grid. The total shown is the number of header rows, not detail rows.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        lblStatus.Visible = True
        lblStatus.Refresh()
        Dim ws As New pmsservice.pmsWebService
        Dim um As String
        Dim fls As String = ""
        ' The service address is built from ws.asReturnValues plus "/pmswebservice.asmx" before
        ' any service call, and the download handler repeats the same step.
        um = ws.asReturnValues(RegistrationNo, 1, 3)
        fls = um & "/pmswebservice.asmx"
        ws.Url = fls
        ' Only the date part is sent, as a yyyy-MM-dd string, so the time of day on the pickers
        ' has no effect.
        Dim frmD As String = Format(dtpFrom.Value.Date, "yyyy-MM-dd")
        Dim toDt As String = Format(dtpTo.Value.Date, "yyyy-MM-dd")
        Dim ds As New DataSet
        ds = ws.GetOnlineReceipt(RegistrationNo, frmD, toDt)
        ' Clearing first drops the tables from an earlier search. Each table is added as a copy
        ' because a DataTable can belong to only one DataSet at a time.
        dsOnlineOrders.Tables.Clear()
        For Each dt As DataTable In ds.Tables
            dsOnlineOrders.Tables.Add(dt.Copy)
        Next
        dg.Rows.Clear()
        Dim cnt As Integer = 0
        ' Column 0 is left for the tick box. Columns 1 to 6 take the receipt number, the date as
        ' dd/MM/yy, the party, the credit amount to two decimals (1250.5 shows as 1250.50), the
        ' mode of payment and the salesman.
        For Each dr As DataRow In dsOnlineOrders.Tables("tblMoney").Rows
            cnt += 1
            dg.Rows.Add()
            dg.Rows(dg.Rows.Count - 1).Cells(1).Value = dr("Mno")
            dg.Rows(dg.Rows.Count - 1).Cells(2).Value = Format(CDate(dr("mdate")), "dd/MM/yy")
            dg.Rows(dg.Rows.Count - 1).Cells(3).Value = dr("partyname").ToString
            dg.Rows(dg.Rows.Count - 1).Cells(4).Value = Format(dr("cramount"), "########0.00")
            dg.Rows(dg.Rows.Count - 1).Cells(5).Value = dr("mop").ToString
            dg.Rows(dg.Rows.Count - 1).Cells(6).Value = dr("SalesMan").ToString
        Next
        lblTotalOrder.Text = cnt.ToString
        lblStatus.Visible = False
        lblStatus.Refresh()
    End Sub
    ''' <summary>
    ''' First counts the ticked rows to size the progress bar, then imports each ticked receipt over
    ''' one connection that stays open for the whole batch.
    ''' </summary>
    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        Dim selectedCount As Integer = 0
        For Each drw As DataGridViewRow In dg.Rows
            If drw.Cells(0).Value = False Then
            Else
                selectedCount += 1
            End If
        Next
        If selectedCount = 0 Then
            MsgBox("Please Select Atleast One Order To Download!", MsgBoxStyle.Information, "Invalid Download")
        Else
            pBar.Visible = True
            lblProg.Visible = True
            lblProg.Text = "0/0"
            pBar.Minimum = 0
            pBar.Maximum = selectedCount
            pBar.Value = 0
            Dim ws As New pmsservice.pmsWebService
            Dim um As String
            Dim fls As String = ""
            um = ws.asReturnValues(RegistrationNo, 1, 3)
            fls = um & "/pmswebservice.asmx"
            ws.Url = fls
            Dim sq As String = ""
            Dim dt As New DataTable
            Dim cnt As Integer = 0
            Using cn As New OleDbConnection
            cn.ConnectionString = ConnectionString
            cn.Open()
            For Each drw As DataGridViewRow In dg.Rows
                If drw.Cells(0).Value = False Then
                Else
                    Dim MNo As String = drw.Cells(1).Value.ToString
                    ' The header and detail rows are looked up by mno in the dataset filled by the
                    ' last search. A receipt missing either part is skipped, is not counted, and
                    ' is not reported to the service.
                    Dim sdrw As DataRow() = dsOnlineOrders.Tables("tblMoney").Select("mno='" & MNo & "'")
                    Dim sdrwd As DataRow() = dsOnlineOrders.Tables("tblMoneyDetail").Select("mno='" & MNo & "'")
                    If sdrwd.Length = 0 Then
                        Continue For
                    End If
                    If sdrw.Length = 0 Then
                        Continue For
                    End If

                    dt = New DataTable
                    ' The new number is the highest numeric mno in [money] plus one. An empty
                    ' table or a null maximum starts it at 1, and a maximum of 41 gives 42.
                    dt = pmsFillDataTable("Select max(val(mno)) as tot from [money]", ConnectionString)
                    Dim newM As Long = 0
                    If dt.Rows.Count > 0 Then
                        If IsDBNull(dt.Rows(0).Item("tot")) Then
                        Else
                            newM = Convert.ToInt32(dt.Rows(0).Item("tot")) + 1
                        End If
                    End If
                    If newM = 0 Then
                        newM = 1
                    End If
                    ' A row in table xxx whose sno is "[money]" followed by the candidate number
                    ' pushes the number up by one, and the check repeats. The loop exits at the
                    ' first number with no such row; with 42 and 43 both present, the result is
                    ' 44.
                    Do
                        sq = "Select * from xxx where sno='[money]" & newM.ToString.Trim & "'"
                        dt = New DataTable
                        dt = pmsFillDataTable(sq, ConnectionString)
                        If dt.Rows.Count > 0 Then
                            If dt.Rows(0).Item("sno").ToString.Trim = "" Then

                            Else
                                newM += 1
                                GoTo Nno
                            End If
                        End If
                        Exit Do
Nno:
                    Loop
                    Dim mdate As Date : mdate = New Date
                    Dim narration As String = ""
                    ' The narration always ends with "From PMS App". When the web receipt has its
                    ' own narration, that text comes first, followed by a full stop.
                    If sdrw(0).Item("narration").ToString = "" Then
                        narration = "From PMS App"
                    Else
                        narration = sdrw(0).Item("narration").ToString & ". From PMS App"
                    End If
                    mdate = Convert.ToDateTime(sdrw(0).Item("mdate"))

                    Dim vcno As Integer = 0

                    ' The OleDb ? placeholders are positional, so the parameters below must be
                    ' added in column order. noofitem and FromWhere are fixed at 2 and 1, CSNO
                    ' repeats the new number, and WEBMNO keeps the web receipt number.
                    sq = "INSERT INTO [MONEY](mno,mdate,mop,mopbank,narration,noofitem,FromWhere,SalesPersonNo,CSNO,WEBMNO) " & _
                    "VALUES(?,?,?,?,?,2,1,?,?,?)"
                    Using cmd As New OleDbCommand
                        cmd.Connection = cn
                        cmd.CommandText = sq
                        cmd.CommandType = CommandType.Text
                        cmd.Parameters.AddWithValue("@mno", newM.ToString)
                        cmd.Parameters.Add("@mdate", OleDbType.Date).Value = mdate.Date
                        cmd.Parameters.AddWithValue("@mop", sdrw(0).Item("mop").ToString)
                        cmd.Parameters.AddWithValue("@mopbank", sdrw(0).Item("mop").ToString)
                        cmd.Parameters.AddWithValue("@narration", narration)
                        cmd.Parameters.AddWithValue("@salespersonno", Convert.ToInt32(sdrw(0).Item("salespersonno")))
                        cmd.Parameters.AddWithValue("@csno", Val(newM))
                        cmd.Parameters.AddWithValue("@webmno", MNo)
                        vcno = cmd.ExecuteNonQuery()
                    End Using
                    ' Each detail row is written under the new local number and the header's date,
                    ' not under its own web number or date.
                    For Each drw1 As DataRow In sdrwd
                        sq = "INSERT INTO MONEYDETAIL(mno,MDATE,acctype,pcode,dramount,cramount,PAID)" & _
                            "VALUES(?,?,?,?,?,?,?)"
                        Using cmd As New OleDbCommand
                            cmd.Connection = cn
                            cmd.CommandText = sq
                            cmd.CommandType = CommandType.Text
                            cmd.Parameters.AddWithValue("@mno", newM.ToString)
                            cmd.Parameters.Add("@mdate", OleDbType.Date).Value = mdate.Date
                            cmd.Parameters.AddWithValue("@acctype", drw1("acctype").ToString)
                            cmd.Parameters.AddWithValue("@pcode", drw1("pcode"))
                            cmd.Parameters.AddWithValue("@dramount", drw1("dramount"))
                            cmd.Parameters.AddWithValue("@cramount", drw1("cramount"))
                            cmd.Parameters.AddWithValue("@paid", drw1("PAID"))
                            vcno = cmd.ExecuteNonQuery()
                        End Using
                    Next
                    ' Removes the xxx row for the number just used, if such a row exists, once the
                    ' header and details are written.
                    sq = "delete from xxx where sno='[money]" & newM.ToString.Trim + "'"
                    Using cmd As New OleDbCommand
                        cmd.Connection = cn
                        cmd.CommandText = sq
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    End Using
                    ' Progress counts only receipts actually inserted, so skipped receipts leave
                    ' the bar short of its maximum and lower the final total.
                    cnt += 1
                    pBar.Value = cnt
                    lblProg.Text = cnt.ToString & "/" & selectedCount.ToString
                    pBar.Refresh()
                    lblProg.Refresh()
                    Dim msg As String = ""
                    ' Reports the web receipt number back to the service after the local inserts.
                    ' The reply is only stored in msg.
                    msg = ws.UpdateMoneyWithDownloadStatus(RegistrationNo, drw.Cells(1).Value.ToString)

                End If
            Next
            End Using
            pBar.Visible = False
            lblProg.Visible = False
            MsgBox("Total " & cnt.ToString & " Money Receipt Has Been Imported!" & _
                   vbCrLf & "Please Check Your Money Receipt Entry.", _
                   MsgBoxStyle.Information, _
                   "Money Receipt Download")
            ' Emptying the grid means another download needs a fresh search, since the download
            ' loop walks the grid rows.
            dg.DataSource = Nothing
            dg.Rows.Clear()
        End If
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Sets the tick cell of every grid row to the checkbox state, so unchecking clears all ticks,
    ''' including ones made by hand.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim stt As Boolean = CheckBox1.Checked
        For Each drw As DataGridViewRow In dg.Rows
            drw.Cells(0).Value = stt
        Next
    End Sub
End Class
