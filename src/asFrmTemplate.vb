' Lets the user pick products for a sale in one of two modes chosen in ComboBox2: mode 0 lists the
' current party's past invoices in dg1 and, when asked, its saved templates in dg2; mode 1 lists
' the party's most often sold products. Either way the chosen rows fill dg3, and the choice is
' handed on through two files in the startup folder. The XML file carries the invoice number,
' action type and batch, tax, discount and scheme flags, and the text file holds the ticked item
' lines. The form then closes the whole application. Every query reads its connection string and
' party code from labels, so they must be set before the form loads.
Imports pmsCommonNet4.mdlMain
Imports lannoNo.mdlCommon

Public Class asFrmTemplate
    ''' <summary>
    ''' Set on every activation and not read anywhere in this form.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Handles the reject button and only closes the form; nothing is written to the hand-off
    ''' files.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub asFrmTemplate_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' Escape closes the form and Alt+O moves focus to the mode selector.
    ''' </summary>
    Private Sub asFrmTemplate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyData = (Keys.Alt Or Keys.O) Then ComboBox2.Focus()
    End Sub

    ''' <summary>
    ''' Opens in mode 1, frequent products, with the invoice panel hidden.
    ''' </summary>
    Private Sub asFrmTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        Dim asFileXML As String = Application.StartupPath & "\xmlInvoiceTemplate.xml"
        ' Removes any XML left by an earlier run, so a later reader cannot mistake it for a choice
        ' made now.
        If System.IO.File.Exists(asFileXML) Then System.IO.File.Delete(asFileXML)
        Me.Panel1.Visible = False
        ' Panel2 grows by 150 and is moved up under Panel3 to fill the space left by the hidden
        ' Panel1.
        Me.Panel2.Height = Me.Panel2.Height + 150
        Me.Panel2.Top = Panel3.Top + 35
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the product
        ' list is loaded by the explicit call on the next line.
        ComboBox2.SelectedIndex = 1
        Call asFrequentProduct()
        asFileXML = Nothing
    End Sub

    ''' <summary>
    ''' Fills dg1 with the party's invoices, newest first, limited to the count chosen in ComboBox1.
    ''' </summary>
    Private Sub asLoadInvoice()
        On Error GoTo L0
        Dim asConn As New OleDb.OleDbConnection
        asConn.ConnectionString = lblConnectionString.Text
        asConn.Open()
        Dim asSQL As String = ""
        Dim asTopCondition As String = ""
        ' Holds the row limit as text, because it is pasted straight into the SQL; if ComboBox1
        ' has no selection (-1) the default of 10 stays.
        Dim asNoOfRowsToBeFetched As String = 10
        Dim asSelectedIndex As Integer = ComboBox1.SelectedIndex
        ' Maps list positions to row limits. For example, index 6 gives "100", and index 12 gives
        ' "0", which means no limit.
        Select Case asSelectedIndex
            Case 0
                asNoOfRowsToBeFetched = "5"
            Case 1
                asNoOfRowsToBeFetched = "10"
            Case 2
                asNoOfRowsToBeFetched = "20"
            Case 3
                asNoOfRowsToBeFetched = "30"
            Case 4
                asNoOfRowsToBeFetched = "40"
            Case 5
                asNoOfRowsToBeFetched = "50"
            Case 6
                asNoOfRowsToBeFetched = "100"
            Case 7
                asNoOfRowsToBeFetched = "150"
            Case 8
                asNoOfRowsToBeFetched = "200"
            Case 9
                asNoOfRowsToBeFetched = "300"
            Case 10
                asNoOfRowsToBeFetched = "400"
            Case 11
                asNoOfRowsToBeFetched = "500"
            Case 12
                asNoOfRowsToBeFetched = "0"
        End Select

        ' A limit of 0 leaves asTopCondition empty, so no TOP clause is built.
        If Val(asNoOfRowsToBeFetched) = 0 Then
        Else
            asTopCondition = " top " & asNoOfRowsToBeFetched & " "
        End If

        ' Access SQL: a null template name becomes an empty string, INVOICETYPE 1 shows as CASH
        ' and any other value as CREDIT, and the newest invoices come first so that a TOP clause
        ' keeps the most recent ones.
        asSQL = "select invno as [INVOICE], invdate AS [DATE], noitem AS [ITEMS], FORMAT(gross ,'#######0.00##')AS" & _
                " [GROSS],iif(TemplateName IS NULL,'',templatename) AS [TEMPLATES], " & _
                "format(sale.prodwisetax,'#######0.0####') as [TAX AMT],format(sale.prodwiseDISCOUNT,'#######0.0####') as " & _
                "[DISC],  IIF(INVOICETYPE=1,'CASH','CREDIT') AS [INV TYPE]  " & _
                "from sale  WHERE PCODE=?  order by invdate desc"

        ' Wraps the ordered query in an outer select. For index 6 this gives "select  top 100  *
        ' from (...)". With "0" the string comparison is false and the query stays unwrapped.
        If asNoOfRowsToBeFetched > 0 Then asSQL = "select " & asTopCondition & " * from (" & asSQL & ")"
        Dim asTabl As New DataTable
        Dim asDA As New OleDb.OleDbDataAdapter
        Dim asComm As New OleDb.OleDbCommand

        asComm = New OleDb.OleDbCommand(asSQL, asConn)
        ' OleDb parameters are positional; this single value fills the one "?" for PCODE.
        asComm.Parameters.AddWithValue("?", lblPartyCode.Text)
        asDA = New OleDb.OleDbDataAdapter(asComm)
        asDA.Fill(asTabl)
        ' DataSource is cleared before Rows.Clear, because a data-bound DataGridView refuses to
        ' clear its rows in code.
        Me.dg1.DataSource = Nothing
        Me.dg1.Rows.Clear()
        Me.dg1.DataSource = asTabl
        asConn.Close()
        ' The query's eight columns follow the grid's two leading columns, so index 2 is INVOICE,
        ' 3 DATE, 4 ITEMS, 5 GROSS, 6 TEMPLATES (hidden), 7 TAX AMT, 8 DISC and 9 INV TYPE; the
        ' click handlers rely on these positions.
        Me.dg1.Columns(2).Width = 65
        Me.dg1.Columns(3).Width = 70
        Me.dg1.Columns(4).Width = 50
        Me.dg1.Columns(5).Width = 70
        Me.dg1.Columns(6).Width = 100
        Me.dg1.Columns(6).Visible = False
        Me.dg1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.dg1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.dg1.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.dg1.Columns(7).Width = 80
        Me.dg1.Columns(8).Width = 70
        Me.dg1.Columns(9).Width = 80

        asConn = Nothing
        asSQL = Nothing
        asTopCondition = Nothing
        asNoOfRowsToBeFetched = Nothing
        asSelectedIndex = 0
        asTabl = Nothing
        asDA = Nothing
        asComm = Nothing
        Exit Sub
' Shared error handler: logs the error to asFrmTemplateSaveErr.txt in the startup folder, then
' retries or skips the failing statement.
L0:
        Dim trace As Object = New Diagnostics.StackTrace(Err.GetException, True)
        ' Keeps only the last 8 characters of the stack trace text as a location hint in the log
        ' line.
        Dim LastTwoNumbers As String = Strings.Right(trace.ToString, 8)
        Dim asFN As String = ""
        ' Each pass overwrites asFN, so the log gets the method name of the last frame only.
        For Each fr As System.Diagnostics.StackFrame In trace.GetFrames
            asFN = fr.GetMethod.Name & vbCrLf
        Next
        ' These two messages come from a locked database. Such errors are logged, the code waits 2
        ' seconds, and Resume runs the same failing statement again, repeating for as long as the
        ' lock persists.
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\asFrmTemplateSaveErr.txt", "  LN: -" & LastTwoNumbers & Err.Number.ToString + " -Run Time Ex:(" & Err.Description & ") " & "Fun:" & asFN & vbCrLf, True)
            System.Threading.Thread.Sleep(2000)
            Resume
        End If

        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\asFrmTemplateSaveErr.txt", "  LN: -" & LastTwoNumbers & Err.Number.ToString + " -Run Time Ex:(" & Err.Description & ") " & "Fun:" & asFN & vbCrLf, True)
        ' For any other error, Resume Next continues after the failing statement, so the grid may
        ' be left partly filled.
        Resume Next
    End Sub

    ''' <summary>
    ''' Loads the lines of one invoice into dg3, each row ticked, with the summed stock quantity
    ''' shown beside it.
    ''' </summary>
    Private Sub asLoadProduct(ByVal invno As String)
        On Error GoTo L0
        Dim asConn As New OleDb.OleDbConnection
        asConn.ConnectionString = lblConnectionString.Text
        asConn.Open()
        Dim asSQL As String = ""
        ' LAST picks the detail values within each group, and the two left joins keep lines whose
        ' product or stock row is missing. Stock rows are summed per product, and ordering by
        ' ProductPos keeps the invoice's original line order.
        asSQL = "select b.pno1 , b.pname , ltrim(rtrim(pack1))+' X '+ltrim(rtrim(pack2)) AS PACKING, " & _
                " last(a.QUANTITY) as QUANTITY ,last(a.freequantity) as freequantity ,last(a.RATE) as " & _
                "rate, " & _
                " last(A.discountper) as discountper ,last(a.scheme) as " & _
                "scheme,sum(s.quantity) as StockQty,last(a.taxper) as Tax, last(a.orgrate) as ORGRATE " & _
                "  from ((saledetail as a left join product as b on a.pno1=b.pno1) left join stock s on b.pno1=s.pno1) " & _
                " where a.invno=? " & _
                " group by b.pno1 , b.pname , ltrim(rtrim(b.pack1))+' X '+ltrim(rtrim(b.pack2)),a.QUANTITY , " & _
                "a.freequantity ,a.RATE, A.discountper ,a.scheme, a.ProductPos order by a.ProductPos"

        Dim asTabl As New DataTable
        Dim asDA As New OleDb.OleDbDataAdapter
        Dim asComm As New OleDb.OleDbCommand
        asComm = New OleDb.OleDbCommand(asSQL, asConn)
        asComm.Parameters.AddWithValue("?", invno)
        asDA = New OleDb.OleDbDataAdapter(asComm)
        asDA.Fill(asTabl)
        ' The grid is unbound and filled row by row, so cell positions here must match the column
        ' layout that the accept button and the editing filters use.
        Me.dg3.DataSource = Nothing
        Me.dg3.Rows.Clear()
        Me.dg3.Refresh()

        ' Layout of dg3: 0 tick, 1 product number, 2 name, 3 packing, 4 stock, 5 tax, 6 rate, 7
        ' quantity, 8 free quantity, 9 discount percent, 10 scheme, 11 org rate.
        For rr As Integer = 0 To asTabl.Rows.Count - 1
            Me.dg3.Rows.Add()
            Me.dg3.Rows(rr).Cells(0).Value = True
            Me.dg3.Rows(rr).Cells(1).Value = asTabl.Rows(rr).Item("pno1")
            Me.dg3.Rows(rr).Cells(2).Value = asTabl.Rows(rr).Item("pname")
            Me.dg3.Rows(rr).Cells(3).Value = asTabl.Rows(rr).Item("packing")
            Me.dg3.Rows(rr).Cells(4).Value = asTabl.Rows(rr).Item("StockQty")
            Me.dg3.Rows(rr).Cells(5).Value = asTabl.Rows(rr).Item("TAX")
            Me.dg3.Rows(rr).Cells(6).Value = asTabl.Rows(rr).Item("rate")
            Me.dg3.Rows(rr).Cells(7).Value = asTabl.Rows(rr).Item("quantity")
            Me.dg3.Rows(rr).Cells(8).Value = asTabl.Rows(rr).Item("freequantity")
            Me.dg3.Rows(rr).Cells(9).Value = asTabl.Rows(rr).Item("discountper")
            Me.dg3.Rows(rr).Cells(10).Value = asTabl.Rows(rr).Item("scheme")
            Me.dg3.Rows(rr).Cells(11).Value = asTabl.Rows(rr).Item("orgrate")
        Next
        ' Rows.Add made the first row's tick cell current, and EditOnEnter put it in edit before
        ' its value was set. Under Mono that edit keeps False and writes it back when another cell
        ' is entered, so it is ended unsaved here.
        Me.dg3.CancelEdit()
        Me.lblItemList.Text = "Invoice No: " & invno & " items list."
        If asConn.State = ConnectionState.Open Then asConn.Close()

        asConn = Nothing
        asSQL = Nothing
        asTabl = Nothing
        asDA = Nothing
        asComm = Nothing
        Exit Sub
' Same retry-or-skip handler as in asLoadInvoice.
L0:
        Dim trace As Object = New Diagnostics.StackTrace(Err.GetException, True)
        Dim LastTwoNumbers As String = Strings.Right(trace.ToString, 8)
        Dim asFN As String = ""
        For Each fr As System.Diagnostics.StackFrame In trace.GetFrames
            asFN = fr.GetMethod.Name & vbCrLf
        Next
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\asFrmTemplateSaveErr.txt", "  LN: -" & LastTwoNumbers & Err.Number.ToString + " -Run Time Ex:(" & Err.Description & ") " & "Fun:" & asFN & vbCrLf, True)
            System.Threading.Thread.Sleep(2000)
            Resume
        End If

        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\asFrmTemplateSaveErr.txt", "  LN: -" & LastTwoNumbers & Err.Number.ToString + " -Run Time Ex:(" & Err.Description & ") " & "Fun:" & asFN & vbCrLf, True)
        Resume Next
    End Sub

    ''' <summary>
    ''' Column 0 copies an invoice, column 1 opens the template dialog, and any later column shows
    ''' the row's items in dg3.
    ''' </summary>
    Private Sub dg1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        On Error Resume Next
        Dim rowidx As Integer
        If dg1.CurrentCell.ColumnIndex = 0 Then
            rowidx = dg1.CurrentRow.Index
            Dim asMessage As String = ""
            asMessage = "Are you sure to create a copy of Inv No: " & dg1.Rows(rowidx).Cells(2).Value & " ??"
            ' Answering Yes writes an XML file with type INV and, because the third argument is
            ' True, exits the application straight away.
            If MsgBox(asMessage, MsgBoxStyle.YesNo, "Confirm Invoice Copy") = MsgBoxResult.Yes Then asMakeInv(dg1.Rows(rowidx).Cells(2).Value, "INV", True)
            rowidx = 0
            asMessage = Nothing
        Else
            If dg1.CurrentCell.ColumnIndex = 1 Then
                Dim asConn As New OleDb.OleDbConnection
                asConn.ConnectionString = lblConnectionString.Text
                asConn.Open()
                Dim asRetunedName As String = ""
                ' Passes the invoice number, the type "SALE" and the current template name from
                ' hidden column 6; the returned string is stored back into that cell as-is.
                asRetunedName = asMdlTemplateMaster.asShowTemplateDialog(Me, dg1.Rows(e.RowIndex).Cells(2).Value, "SALE", dg1.Rows(e.RowIndex).Cells(6).Value, asConn)
                Me.dg1.CurrentRow.Cells(6).Value = asRetunedName
                If asConn.State = ConnectionState.Open Then asConn.Close()
                ' Refreshes dg2 so a renamed or new template shows up in the template list.
                Call Me.asLoadTemplates()
                asRetunedName = Nothing
                asConn = Nothing
            End If
        End If

        ' Column 1 is excluded here, so a template edit does not also reload the items.
        If Me.dg1.CurrentCell.ColumnIndex > 1 Then
            Call Me.asLoadProduct(dg1.Rows(e.RowIndex).Cells(2).Value)
        End If
    End Sub

    Private Sub dg1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellEnter
        On Error Resume Next
        ' In mode 0, moving into any dg1 cell, by mouse or keyboard, reloads dg3 for that row's
        ' invoice.
        If ComboBox2.SelectedIndex = 0 Then Call Me.asLoadProduct(dg1.Rows(e.RowIndex).Cells(2).Value)
    End Sub

    ''' <summary>
    ''' Cancelling stops the grid from raising its own error dialog when a cell value cannot be
    ''' shown or converted.
    ''' </summary>
    Private Sub dg1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dg1.DataError
        e.Cancel = True
    End Sub

    Private Sub dg3_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dg3.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Attaches key filters to the cell's editing TextBox according to the dg3 column being edited.
    ''' </summary>
    Private Sub dg3_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dg3.EditingControlShowing
        On Error Resume Next
        Dim asCellIndex As Integer = Me.dg3.CurrentCell.ColumnIndex
        ' Columns 6 to 9 are rate, quantity, free quantity and discount percent.
        If asCellIndex > 5 And asCellIndex < 10 Then
            If TypeOf e.Control Is TextBox Then
                Dim tf As TextBox = CType(e.Control, TextBox)
                ' The grid reuses one editing TextBox. Removing each handler before adding it
                ' keeps it attached once, rather than once per edit.
                RemoveHandler tf.KeyPress, AddressOf ValidateKeysTextBox
                AddHandler tf.KeyPress, AddressOf ValidateKeysTextBox
                RemoveHandler tf.KeyPress, AddressOf AS_ValidateAmount
                AddHandler tf.KeyPress, AddressOf AS_ValidateAmount
            End If
        ElseIf asCellIndex = 10 Then
            ' Column 10 is the scheme, typed as numbers joined by "+".
            If TypeOf e.Control Is TextBox Then
                Dim tf As TextBox = CType(e.Control, TextBox)
                RemoveHandler tf.KeyPress, AddressOf asValidateScheme
                AddHandler tf.KeyPress, AddressOf asValidateScheme
                ' The Validating handler stops the user from leaving a scheme cell whose text
                ' lacks a "+".
                RemoveHandler tf.Validating, AddressOf SchemeValidate
                AddHandler tf.Validating, AddressOf SchemeValidate
            End If
        End If

        asCellIndex = 0
    End Sub

    ''' <summary>
    ''' Rejects a second decimal point. With "12.5" in the box, typing "." is swallowed, while
    ''' digits still pass through to the other filter.
    ''' </summary>
    Private Sub AS_ValidateAmount(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        On Error Resume Next
        Dim asCellIndex As Integer = Me.dg3.CurrentCell.ColumnIndex
        If asCellIndex > 5 Then
            Dim nextchar As New TextBox
            nextchar = sender
            Dim asVal As Object = nextchar.Text.Trim
            ' The check looks at the whole current text, so a "." is blocked even when the
            ' existing one is selected and about to be replaced.
            If e.KeyChar = "." Then
                If InStr(asVal, e.KeyChar) > 0 Then
                    e.Handled = True
                End If
            End If
        End If
        asCellIndex = 0
    End Sub

    ''' <summary>
    ''' Lets only digits, "+" and Backspace into the scheme cell, and allows a single "+": with
    ''' "10+" already typed, a further "+" is swallowed.
    ''' </summary>
    Private Sub asValidateScheme(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        On Error Resume Next
        Dim asCellIndex As Integer = Me.dg3.CurrentCell.ColumnIndex
        If asCellIndex = 10 Then
            Dim nextchar As New TextBox
            nextchar = sender
            Dim asVal As Object = nextchar.Text.Trim
            If e.KeyChar = "+" Then
                If InStr(asVal, e.KeyChar) > 0 Then
                    e.Handled = True
                End If
            End If
            ' Every key goes through this list, so letters, spaces and "." are blocked too.
            Dim valid As String = "0123456789+" + ControlChars.Back 'allow any other characters you script might need 
            If valid.Contains(e.KeyChar) Then
            Else
                e.Handled = True
            End If
            valid = Nothing
        End If
        asCellIndex = 0
    End Sub

    ''' <summary>
    ''' Hands each key press in columns 6 to 9 to KeyValidate; when the cell already holds a number,
    ''' Handled is first reset to False.
    ''' </summary>
    Private Sub ValidateKeysTextBox(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim asCellIndex As Integer = Me.dg3.CurrentCell.ColumnIndex
        If asCellIndex > 5 And asCellIndex < 10 Then
            If IsNumeric(Me.dg3.CurrentRow.Cells(asCellIndex).Value) = True Then
                e.Handled = False
                KeyValidate(e)
            Else
                KeyValidate(e)
            End If

        End If
        asCellIndex = 0
    End Sub

    ''' <summary>
    ''' Allows digits, "+", Backspace and Enter, and turns any other key into the null character so
    ''' it is not typed.
    ''' </summary>
    Public Function asCheckValidScheme(ByVal Intkeyvalue As System.Windows.Forms.KeyPressEventArgs) As Integer
        On Error Resume Next
        Dim valid As String = "0123456789+" + ControlChars.Back + ControlChars.Cr 'allow any other characters you script might need 

        If Not valid.Contains(Intkeyvalue.KeyChar) Then
            Intkeyvalue.KeyChar = ChrW(0)
        End If

        valid = Nothing
    End Function

    ''' <summary>
    ''' Swallowing every key keeps the row-limit list changeable only by picking from it.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Reloads the invoice list with the current row limit.
    ''' </summary>
    Private Sub asLoadTopOfInvocieNO()
        asLoadInvoice()
    End Sub

    ''' <summary>
    ''' Writes the chosen items to asSaleItemTemp.txt and the mode details to the XML file, then
    ''' exits the application.
    ''' </summary>
    Private Sub btnAcceptItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAcceptItems.Click
        Dim asMessage As String = ""
        asMessage = "Are you sure to imports selected intems into invoice?"
        If MessageBox.Show(asMessage, "Confirm Items Import", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim asFileName As String = ""
        asFileName = Application.StartupPath + "\asSaleItemTemp.txt"
        ' The item file is opened for appending below, so deleting it first leaves only this run's
        ' lines.
        If System.IO.File.Exists(asFileName) Then System.IO.File.Delete(asFileName)

        ' Each option box becomes the flag "1" when ticked and "0" otherwise, and each flag goes
        ' into the XML file.
        Dim asTaxX As String = "0"
        Dim asDiscX As String = "0"
        Dim asSchemeX As String = "0"
        If cbTax.Checked = True Then asTaxX = "1"
        If cbDiscount.Checked = True Then asDiscX = "1"
        If cbScheme.Checked = True Then asSchemeX = "1"
        Dim asSum As Double = 0
        If ComboBox2.SelectedIndex = 0 Then
            If dg1.CurrentRow Is Nothing Then Exit Sub
            ' In invoice mode the current dg1 row supplies the invoice number. The expiry limit
            ' defaults to 90 whenever the text's numeric value is 0, for example when it is empty
            ' or "abc". False keeps the application open until the item file is written.
            asMakeInv(dg1.CurrentRow.Cells(2).Value, "ITEMS", False, ddlBatchStyle.Text, IIf(Val(txtBatchExpiryLimits.Text) = 0, 90, txtBatchExpiryLimits.Text), asTaxX, asDiscX, asSchemeX)
        Else
            ' In frequent-products mode there is no invoice, so the literal FAKEINV is written as
            ' the invoice number.
            asMakeInv("FAKEINV", "ITEMS", False, ddlBatchStyle.Text, IIf(Val(txtBatchExpiryLimits.Text) = 0, 90, txtBatchExpiryLimits.Text), asTaxX, asDiscX, asSchemeX)
        End If
        For aa As Integer = 0 To dg3.Rows.Count - 1
            asSum = Val(Me.dg3.Rows(aa).Cells(7).Value) + Val(Me.dg3.Rows(aa).Cells(8).Value)
            ' A row is exported only if it is ticked and its quantity plus free quantity is above
            ' zero. For example, quantity "5" with an empty free cell gives 5 + 0 = 5 and is
            ' written, while 0 and 0 is skipped.
            If Me.dg3.Rows(aa).Cells(0).Value = True And asSum > 0 Then

                ' A writer is opened and closed for each row, appending one line at a time to the
                ' file.
                Dim sw As New System.IO.StreamWriter(asFileName, True)
                ' Fields are joined by "|PMS|" in this order: product number, name, quantity, free
                ' quantity, rate, discount percent, scheme, tax, org rate. A reader must split on
                ' that exact token.
                Dim asLine As String = Me.dg3.Rows(aa).Cells(1).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(2).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(7).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(8).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(6).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(9).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(10).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(5).Value & "|PMS|" _
                           & Me.dg3.Rows(aa).Cells(11).Value
                sw.Write(asLine)

                sw.Write(vbCrLf)
                sw.Close()
                asLine = Nothing
            End If
        Next

        ' Exits the whole application, not just this form.
        Application.Exit()
        asMessage = Nothing
        asFileName = Nothing
        asTaxX = Nothing
        asDiscX = Nothing
        asSchemeX = Nothing
        asSum = 0
    End Sub

    ''' <summary>
    ''' Writes one Product element holding PNO1, PNAME, QTY, FREE, RATE, DISC and SCHEME children to
    ''' the given writer, in that order.
    ''' </summary>
    Private Sub createNode(ByVal PNO1 As String, _
               ByVal PNAME As String, _
               ByVal QTY As String, _
               ByVal FREE As String, ByVal asRate As String, ByVal asDisc As String, ByVal asScheme As String, ByVal writer As System.Xml.XmlTextWriter)
        writer.WriteStartElement("Product")

        writer.WriteStartElement("PNO1")
        writer.WriteString(PNO1)
        writer.WriteEndElement()

        writer.WriteStartElement("PNAME")
        writer.WriteString(PNAME)
        writer.WriteEndElement()

        writer.WriteStartElement("QTY")
        writer.WriteString(QTY)
        writer.WriteEndElement()

        writer.WriteStartElement("FREE")
        writer.WriteString(FREE)
        writer.WriteEndElement()

        writer.WriteStartElement("RATE")
        writer.WriteString(asRate)
        writer.WriteEndElement()

        writer.WriteStartElement("DISC")
        writer.WriteString(asDisc)
        writer.WriteEndElement()

        writer.WriteStartElement("SCHEME")
        writer.WriteString(asScheme)
        writer.WriteEndElement()
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Swallowing keys keeps the mode list changeable only by picking from it.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Switching mode rearranges the panels, resets the template controls, empties dg2 and reloads
    ''' the lists.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        If ComboBox2.SelectedIndex = 0 Then
            Me.Panel1.Visible = True
            ' Mode 0 shows the invoice panels and gives Panel2 243 pixels of height, starting at y
            ' 255, below them.
            Me.Panel2.Size = New System.Drawing.Size(643, 243)
            Me.Panel2.Location = New System.Drawing.Point(16, 255)
            Me.Panel9.Visible = True
            Me.cbTemplates.Checked = False
            Me.cbShowAlltemplates.Checked = False
            Me.ddlTemplate.SelectedIndex = 0
            Me.dg2.DataSource = Nothing
            Me.dg2.Rows.Clear()
        Else
            ' Mode 1 hides the invoice panels and gives Panel2 393 pixels of height, starting at y
            ' 100.
            Me.Panel1.Visible = False
            Me.Panel2.Size = New System.Drawing.Size(643, 393)
            Me.Panel2.Location = New System.Drawing.Point(16, 100)
            ' Unchecking cbTemplates in code raises its CheckedChanged handler when the box was
            ' ticked.
            Me.cbTemplates.Checked = False
            Me.cbShowAlltemplates.Checked = False
            Me.ddlTemplate.SelectedIndex = 0
            Me.dg2.DataSource = Nothing
            Me.dg2.Rows.Clear()
            Me.Panel9.Visible = False
        End If
        ' Reloads dg1 or the frequent-product list to match the new mode.
        asLoadItemsInDG1()
    End Sub

    ''' <summary>
    ''' Loads the list for the current mode and sizes Panel4 to suit whether the template list is
    ''' showing.
    ''' </summary>
    Private Sub asLoadItemsInDG1()
        On Error Resume Next
        If ComboBox2.SelectedIndex = 0 Then
            If cbTemplates.Checked = False Then
                Me.Panel4.Dock = DockStyle.Fill
                Me.dg1.Enabled = True
                Me.ComboBox1.Enabled = True
                Call asLoadInvoice()

            Else
                ' When templates are shown, Panel4 is undocked and shrunk so that dg2 has room
                ' beside it.
                Me.Panel4.Dock = DockStyle.None

                Me.Panel4.Size = New System.Drawing.Size(376, 141)
                Call asLoadInvoice()

            End If
        ElseIf ComboBox2.SelectedIndex = 1 Then
            ' In mode 1 the invoice list and its row-limit control are disabled, and dg3 is filled
            ' from the frequent-products query instead.
            Me.dg1.Enabled = False
            Me.ComboBox1.Enabled = False
            Call asFrequentProduct()
        End If
    End Sub

    ''' <summary>
    ''' Fills dg3 with up to 100 products most sold to the current party, each ticked and prefilled
    ''' with the latest sale values for that product.
    ''' </summary>
    Private Sub asFrequentProduct()
        On Error Resume Next
        Dim asConn As New OleDb.OleDbConnection
        asConn.ConnectionString = lblConnectionString.Text
        asConn.Open()
        Dim asSQL As String = ""
        ' The inner UNION sums quantity, free quantity and replacement quantity per product for
        ' this party, over sales and over transfers out. The 'SALE'/'TOUT' tag keeps the two rows
        ' distinct, so UNION cannot merge them. The LAST values come from every sale line of the
        ' product, not just this party's, and the busiest products come first.
        asSQL = "SELECT TOP 100 K.PNO1,P.PNAME,K.TOT, LTRIM(RTRIM(P.PACK1))+'X'+LTRIM(RTRIM(PACK2)) AS" & _
                " PACKING, " & _
                " SUM(ST.QUANTITY) AS totStock,K.AA AS RATE, K.SCHEME,K.DISC,K.QTY,K.FREE,K.TAX,k.orgrate " & _
                " FROM  " & _
                "(( (select a.pno1, a.tot, LAST(s.RATE) AS AA, LAST(S.DISCOUNTPER) AS dISC, LAST(S.SCHEME) AS sCHEME," & _
                " LAST(S.QUANTITY) AS QTY, " & _
                " LAST(S.FREEQUANTITY) AS FREE,LAST(S.TAXPER) AS TAX,last(s.orgrate) as orgrate " & _
                " from " & _
                " (select  pno1, sum(tot) as tot  from  " & _
                " (SELECT 'SALE' AS T,PNO1, SUM(QUANTITY+FREEQUANTITY+REPQTY) AS TOT  FROM SALEDETAIL where invno in (select invno from sale where pcode=?)  " & _
                " GROUP BY PNO1   " & _
                " UNION " & _
                " SELECT 'TOUT' AS T,PNO1,  " & _
                " SUM(QUANTITY+FREEQUANTITY+REPQTY) AS TOT FROM TRANSFEROUTDETAIL  " & _
                " where invno in (select invno from transferout where pcode=?) " & _
                " GROUP BY PNO1) " & _
                " group by pno1) as a " & _
                " left join saledetail s on a.pno1=s.pno1 GROUP BY  a.pno1, a.tot) AS K" & _
                " LEFT JOIN PRODUCT P ON K.PNO1=P.PNO1) " & _
                " LEFT JOIN STOCK ST ON P.PNO1=ST.PNO1) group by K.PNO1,P.PNAME,K.TOT, " & _
                " LTRIM(RTRIM(P.PACK1))+'X'+LTRIM(RTRIM(PACK2)),K.AA ,K.SCHEME,K.DISC,K.QTY," & _
                " K.FREE,K.TAX,k.orgrate ORDER BY K.TOT DESC"
        Dim asTabl As New DataTable
        Dim asDA As New OleDb.OleDbDataAdapter
        Dim asComm As New OleDb.OleDbCommand
        asComm = New OleDb.OleDbCommand(asSQL, asConn)
        ' Two positional parameters, one for each "?" in the sale and transfer-out subqueries,
        ' both given the trimmed party code.
        asComm.Parameters.AddWithValue("?", lblPartyCode.Text.Trim)
        asComm.Parameters.AddWithValue("?", lblPartyCode.Text.Trim)
        asDA = New OleDb.OleDbDataAdapter(asComm)
        asDA.Fill(asTabl)
        Me.dg3.DataSource = Nothing
        Me.dg3.Rows.Clear()
        Me.dg3.Refresh()

        For rr As Integer = 0 To asTabl.Rows.Count - 1
            Me.dg3.Rows.Add()
            Me.dg3.Rows(rr).Cells(0).Value = True
            Me.dg3.Rows(rr).Cells(1).Value = asTabl.Rows(rr).Item("pno1")
            Me.dg3.Rows(rr).Cells(2).Value = asTabl.Rows(rr).Item("pname")
            Me.dg3.Rows(rr).Cells(3).Value = asTabl.Rows(rr).Item("packing")
            ' Left joins can yield nulls for stock, rate and the other values; each null is shown
            ' as an empty string instead.
            Me.dg3.Rows(rr).Cells(4).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("totStock")) = True, "", asTabl.Rows(rr).Item("totStock"))
            Me.dg3.Rows(rr).Cells(5).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("TAX")) = True, "", asTabl.Rows(rr).Item("TAX"))
            Me.dg3.Rows(rr).Cells(6).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("RATE")) = True, "", asTabl.Rows(rr).Item("RATE"))
            Me.dg3.Rows(rr).Cells(7).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("QTY")) = True, "", asTabl.Rows(rr).Item("QTY"))
            Me.dg3.Rows(rr).Cells(8).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("FREE")) = True, "", asTabl.Rows(rr).Item("FREE"))
            Me.dg3.Rows(rr).Cells(9).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("DISC")) = True, "", asTabl.Rows(rr).Item("DISC"))
            Me.dg3.Rows(rr).Cells(10).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("SCHEME")) = True, "", asTabl.Rows(rr).Item("SCHEME"))
            Me.dg3.Rows(rr).Cells(11).Value = IIf(IsDBNull(asTabl.Rows(rr).Item("orgrate")) = True, "", asTabl.Rows(rr).Item("orgrate"))
        Next
        ' Ends the current edit unsaved, for the same reason given in asLoadProduct.
        Me.dg3.CancelEdit()
        Me.lblItemList.Text = "Most frequent sold products list"
        If asConn.State = ConnectionState.Open Then asConn.Close()

        asConn = Nothing
        asSQL = Nothing
        asTabl = Nothing
        asDA = Nothing
        asComm = Nothing

    End Sub

    ''' <summary>
    ''' The two buttons turn WhiteSmoke while hovered and back to White when the mouse leaves.
    ''' </summary>
    Private Sub btnAcceptItems_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAcceptItems.MouseHover
        btnAcceptItems.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btnAcceptItems_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAcceptItems.MouseLeave
        btnAcceptItems.BackColor = Color.White
    End Sub

    Private Sub btnReject_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReject.MouseHover
        btnReject.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btnReject_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReject.MouseLeave
        btnReject.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Swallowing keys keeps the template type list changeable only by picking from it.
    ''' </summary>
    Private Sub ddlTemplate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ddlTemplate.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Only acts in mode 0: shows or hides dg2 and resizes Panel4 to match.
    ''' </summary>
    Private Sub cbTemplates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTemplates.CheckedChanged
        On Error Resume Next
        If ComboBox2.SelectedIndex = 0 Then
            If Me.cbTemplates.Checked = True Then
                Me.Panel4.Dock = DockStyle.None

                Me.Panel4.Size = New System.Drawing.Size(325, 141)
                Me.dg2.Visible = True
                Call asLoadTemplates()
            Else
                Me.dg2.Visible = False
                Me.Panel4.Dock = DockStyle.Fill

            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Empties dg2 and, if templates are enabled, reloads it as type 0 with only this party's
    ''' templates.
    ''' </summary>
    Private Sub asLoadTemplates()
        On Error Resume Next
        Me.dg2.DataSource = Nothing
        Me.dg2.Rows.Clear()
        Me.dg2.Refresh()
        ' Unchecking this box in code raises its CheckedChanged handler, which itself calls
        ' asShowTemplates.
        Me.cbShowAlltemplates.Checked = False
        If Me.cbTemplates.Checked = True Then
            Me.cbShowAlltemplates.Visible = True
            ' Setting the index in code does not raise SelectionChangeCommitted; the list is
            ' loaded by the explicit call below.
            Me.ddlTemplate.SelectedIndex = 0
            dg2.Enabled = True
            asShowTemplates(ddlTemplate.SelectedIndex)
        Else
            Me.cbShowAlltemplates.Visible = False
            Me.ddlTemplate.SelectedIndex = 0
            dg2.DataSource = Nothing
            dg2.Rows.Clear()
            dg2.Refresh()
            dg2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills dg2 with invoices that carry a template name. tp 0 picks sales, 1 transfers out and 2
    ''' both; the list is limited to the current party unless "show all" is ticked.
    ''' </summary>
    Private Sub asShowTemplates(ByVal tp As Integer)
        On Error GoTo L0
        Dim asConn As New OleDb.OleDbConnection
        asConn.ConnectionString = lblConnectionString.Text
        asConn.Open()
        Dim asStrQuery1 As String = ""
        Dim asStrQuery2 As String = ""
        Dim asAllStr As String = ""
        Dim asCondition As String = ""
        ' With "show all" ticked the party filter is dropped, and the query then has no
        ' parameters.
        If Me.cbShowAlltemplates.Checked = False Then
            asCondition = "  and a.pcode=?"
        Else
            asCondition = "  "
        End If

        ' Counts detail lines per invoice and formats the date as dd/MM/yy. A null or empty
        ' template name excludes the invoice.
        asStrQuery1 = "select 'SALE' AS INVTYPE,A.TEMPLATENAME,P.pname,COUNT(S.INVNO) AS TOT,A.INVNO,FORMAT(A.INVDATE,'dd/MM/yy') as invdate" &
                        " from " & _
                        " ((sale a " & _
                        " left join saledetail s on a.invno=s.invno)" & _
                        " left join party p on a.pcode=p.pcode) " & _
                        " where iif(a.templatename is null,'',a.templatename)<>'' " & _
                        asCondition & _
                        " GROUP BY " & _
                        "a.TemplateName, p.pname, a.invno, a.invdate " & _
                        " order by a.templatename"

        asStrQuery2 = "select 'TOUT' AS INVTYPE,A.TEMPLATENAME,P.pname,COUNT(S.INVNO) AS TOT,A.INVNO,FORMAT(A.INVDATE,'dd/MM/yy') as invdate" &
                        " from " & _
                        " ((transferout a " & _
                        " left join transferoutdetail s on a.invno=s.invno)" & _
                        " left join party p on a.pcode=p.pcode) " & _
                        " where iif(a.templatename is null,'',a.templatename)<>'' " & _
                        asCondition & _
                        " GROUP BY " & _
                        "a.TemplateName, p.pname, a.invno, a.invdate " & _
                        " order by a.templatename"


        ' The union holds both queries, so it carries one party placeholder from each when the
        ' filter is on.
        asAllStr = "select * from (" & asStrQuery1 & " union " & asStrQuery2 & ") order by templatename"
        Dim tm As String = ""
        If tp = 0 Then
            tm = asStrQuery1
        ElseIf tp = 1 Then
            tm = asStrQuery2
        ElseIf tp = 2 Then
            tm = asAllStr
        End If

        Dim asTabl As New DataTable
        Dim asDA As New OleDb.OleDbDataAdapter
        Dim asComm As New OleDb.OleDbCommand
        asComm = New OleDb.OleDbCommand(tm, asConn)
        ' One value for each "?" in the chosen text: one for tp 0 or 1, two for tp 2, and none
        ' when showing all.
        If Me.cbShowAlltemplates.Checked = False Then
            asComm.Parameters.AddWithValue("?", lblPartyCode.Text.Trim)
            If tp = 2 Then asComm.Parameters.AddWithValue("?", lblPartyCode.Text.Trim)
        End If
        asDA = New OleDb.OleDbDataAdapter(asComm)
        asDA.Fill(asTabl)
        Me.dg2.DataSource = Nothing
        Me.dg2.Rows.Clear()
        Me.dg2.Refresh()


        ' Cells 0 and 1 are left untouched; dg2_CellClick treats clicks on them as import and
        ' rename.
        For rr As Integer = 0 To asTabl.Rows.Count - 1
            Me.dg2.Rows.Add()
            ' Layout of dg2 from cell 2: template name, party name, line count, invoice number,
            ' date, and type SALE or TOUT.
            Me.dg2.Rows(rr).Cells(2).Value = asTabl.Rows(rr).Item("TEMPLATENAME")
            Me.dg2.Rows(rr).Cells(3).Value = asTabl.Rows(rr).Item("pname")
            Me.dg2.Rows(rr).Cells(4).Value = asTabl.Rows(rr).Item("tot")
            Me.dg2.Rows(rr).Cells(5).Value = asTabl.Rows(rr).Item("invno")
            Me.dg2.Rows(rr).Cells(6).Value = asTabl.Rows(rr).Item("invdate")
            Me.dg2.Rows(rr).Cells(7).Value = asTabl.Rows(rr).Item("INVTYPE")
        Next
        If asConn.State = ConnectionState.Open Then asConn.Close()

        asConn = Nothing
        asStrQuery1 = Nothing
        asStrQuery2 = Nothing
        asAllStr = Nothing
        asCondition = Nothing
        tm = Nothing
        asTabl = Nothing
        asDA = Nothing
        asComm = Nothing

        Exit Sub
' Same retry-or-skip handler as in asLoadInvoice.
L0:
        Dim trace As Object = New Diagnostics.StackTrace(Err.GetException, True)
        Dim LastTwoNumbers As String = Strings.Right(trace.ToString, 8)
        Dim asFN As String = ""
        For Each fr As System.Diagnostics.StackFrame In trace.GetFrames
            asFN = fr.GetMethod.Name & vbCrLf
        Next
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\asFrmTemplateSaveErr.txt", "  LN: -" & LastTwoNumbers & Err.Number.ToString + " -Run Time Ex:(" & Err.Description & ") " & "Fun:" & asFN & vbCrLf, True)
            System.Threading.Thread.Sleep(2000)
            Resume
        End If

        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\asFrmTemplateSaveErr.txt", "  LN: -" & LastTwoNumbers & Err.Number.ToString + " -Run Time Ex:(" & Err.Description & ") " & "Fun:" & asFN & vbCrLf, True)
        Resume Next
    End Sub

    ''' <summary>
    ''' Reloads dg2 for the picked type: 0 sales, 1 transfers out, 2 both.
    ''' </summary>
    Private Sub ddlTemplate_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlTemplate.SelectionChangeCommitted
        Call Me.asShowTemplates(ddlTemplate.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Both branches make the same call, because asShowTemplates reads the box's state itself to
    ''' choose the party filter.
    ''' </summary>
    Private Sub cbShowAlltemplates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowAlltemplates.CheckedChanged
        On Error Resume Next
        Me.dg2.DataSource = Nothing
        Me.dg2.Rows.Clear()
        Me.dg2.Refresh()
        If Me.cbShowAlltemplates.Checked = True Then
            Call Me.asShowTemplates(Me.ddlTemplate.SelectedIndex)
        Else
            Call Me.asShowTemplates(Me.ddlTemplate.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Writes the XML hand-off file. It holds a root asTable with one Product element that
    ''' describes the action, and the application exits afterwards unless asExitApplication is
    ''' False.
    ''' </summary>
    Private Sub asMakeInv(ByVal invno As String, ByVal Tp As String, Optional ByVal asExitApplication As Boolean = True, Optional ByVal BatchStyle As String = "", Optional ByVal BatchExpire As String = "", Optional ByVal asTax As String = "0", Optional ByVal asDisc As String = "0", Optional ByVal asScheme As String = "0")
        On Error Resume Next
        ' Same path that the form's load step clears, in the startup folder.
        Dim asFileXML As String = Application.StartupPath & "\xmlInvoiceTemplate.xml"
        If System.IO.File.Exists(asFileXML) Then System.IO.File.Delete(asFileXML)
        Dim writer As New System.Xml.XmlTextWriter(asFileXML, System.Text.Encoding.UTF8)
        ' Passing True writes standalone="yes" in the XML declaration.
        writer.WriteStartDocument(True)
        writer.Formatting = System.Xml.Formatting.Indented
        writer.Indentation = 2

        'create a table element node
        writer.WriteStartElement("asTable")
        ' For a copy from dg1 this writes TYPE INV and the invoice number, empty batch values and
        ' "0" for all three flags.
        Call ascreateNodeForInv(invno, Tp, writer, BatchStyle, BatchExpire, asTax, asDisc, asScheme)
        writer.WriteEndElement()

        writer.WriteEndDocument()
        writer.Close()
        ' The copy and template-import callers rely on the default True; the accept button passes
        ' False so it can still write the item file.
        If asExitApplication = True Then Application.Exit()
        asFileXML = Nothing
    End Sub

    ''' <summary>
    ''' Writes the Product element with TYPE, INVNO, BATCHSTYLE, BATCHEXPIRE, TAXTYPE, DISCTYPE and
    ''' SCHEMETYPE children, in that order.
    ''' </summary>
    Private Sub ascreateNodeForInv(ByVal invno As String, ByVal TP As String, ByVal writer As System.Xml.XmlTextWriter, _
                                   Optional ByVal BatchStyle As String = "", Optional ByVal batchexpire As String = "", _
                                   Optional ByVal asTax As String = "0", Optional ByVal asDisc As String = "0", _
                                   Optional ByVal asScheme As String = "0")
        writer.WriteStartElement("Product")

        writer.WriteStartElement("TYPE")
        writer.WriteString(TP)
        writer.WriteEndElement()

        writer.WriteStartElement("INVNO")
        writer.WriteString(invno)
        writer.WriteEndElement()

        writer.WriteStartElement("BATCHSTYLE")
        writer.WriteString(BatchStyle)
        writer.WriteEndElement()

        writer.WriteStartElement("BATCHEXPIRE")
        writer.WriteString(batchexpire)
        writer.WriteEndElement()

        writer.WriteStartElement("TAXTYPE")
        writer.WriteString(asTax)
        writer.WriteEndElement()

        writer.WriteStartElement("DISCTYPE")
        writer.WriteString(asDisc)
        writer.WriteEndElement()

        writer.WriteStartElement("SCHEMETYPE")
        writer.WriteString(asScheme)
        writer.WriteEndElement()

        writer.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Column 0 imports a template and column 1 renames it.
    ''' </summary>
    Private Sub dg2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellClick
        On Error Resume Next
        Dim rowidx As Integer
        If dg2.CurrentCell.ColumnIndex = 0 Then
            rowidx = e.RowIndex
            Dim asMessage As String = ""
            asMessage = "Are you sure to import Template: " & dg2.Rows(rowidx).Cells(2).Value & " ??"
            ' Sends the template's invoice number, from cell 5, with type TEMPLATE, then exits the
            ' application.
            If MsgBox(asMessage, MsgBoxStyle.YesNo, "Confirm Template Import") = MsgBoxResult.Yes Then asMakeInv(dg2.Rows(rowidx).Cells(5).Value, "TEMPLATE", True)
            rowidx = 0
            asMessage = Nothing
        ElseIf dg2.CurrentCell.ColumnIndex = 1 Then
            Dim asConn As New OleDb.OleDbConnection
            asConn.ConnectionString = lblConnectionString.Text
            asConn.Open()
            Dim asRetunedName As String = ""
            asRetunedName = asMdlTemplateMaster.asShowTemplateDialog(Me, dg2.Rows(e.RowIndex).Cells(5).Value, dg2.Rows(e.RowIndex).Cells(7).Value, dg2.Rows(e.RowIndex).Cells(2).Value, asConn)
            If asConn.State = ConnectionState.Open Then asConn.Close()
            ' An empty result reloads the whole template list; any other result is written into
            ' the row's name cell.
            If asRetunedName = "" Then
                asShowTemplates(ddlTemplate.SelectedIndex)
            Else
                Me.dg2.CurrentRow.Cells(2).Value = asRetunedName
            End If

            ' Reloads the lists so dg1's hidden template column and the other lists reflect the
            ' change.
            asLoadItemsInDG1()
            ' Reloads the invoice list a further time unless ComboBox1 is at index 1, the 10-row
            ' limit.
            If Not ComboBox1.SelectedIndex = 1 Then asLoadTopOfInvocieNO()
            asConn = Nothing
            asRetunedName = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Picking a new row limit reloads the invoice list.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Call asLoadTopOfInvocieNO()
    End Sub


    ''' <summary>
    ''' Swallowing keys keeps the batch style list changeable only by picking from it.
    ''' </summary>
    Private Sub ComboBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ddlBatchStyle.KeyPress
        e.Handled = True
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlBatchStyle.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Toggles the help panel; when opening, it is placed at (12, 65) and brought in front of the
    ''' other controls.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If Me.pnlHelp.Visible = True Then
            Me.pnlHelp.Visible = False
        Else
            Me.pnlHelp.Location = New Point(12, 65)
            Me.pnlHelp.BringToFront()
            Me.pnlHelp.Visible = True
        End If
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Me.pnlHelp.Visible = False
    End Sub

    ''' <summary>
    ''' Cancels validation when the scheme text is not empty and has no "+", so focus stays in the
    ''' cell. For example, "5" is refused, while "5+1" and an empty cell are accepted.
    ''' </summary>
    Private Sub SchemeValidate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        On Error Resume Next
        Dim asVal As New TextBox
        asVal = CType(sender, TextBox)
        If asVal.Text.Trim.Length > 0 Then
            If InStr(asVal.Text, "+") = 0 Then
                e.Cancel = True
            End If
        End If

        asVal = Nothing
    End Sub

    ''' <summary>
    ''' Sets every dg3 tick cell to this box's state and flips its caption between "Check All" and
    ''' "Uncheck All".
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        Dim asVal As Boolean
        If CheckBox1.Checked = True Then
            asVal = True
            CheckBox1.Text = "Uncheck All"
        Else
            asVal = False
            CheckBox1.Text = "Check All"
        End If

        For nr As Integer = 0 To dg3.Rows.Count - 1
            dg3.Rows(nr).Cells(0).Value = asVal
        Next
        asVal = False
    End Sub

    Private Sub ddlTemplate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlTemplate.SelectedIndexChanged

    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub

    Private Sub AsFormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsFormSkin1.Load

    End Sub
End Class
