''' <summary>
''' Reads tables through an OLE DB connection string and writes their rows as pipe-delimited text
''' files under the application's PMS-IE\Ecommerce folder. Large tables are split across numbered
''' files, and each method returns the names it wrote. Each generator first calls EcommerceLocation
''' so the folder exists, fills a DataTable from a SELECT, and appends one line per row to a
''' StringBuilder. When a per-file row counter passes its limit, the builder is written to disk and
''' both are reset. The fixed-table generators hard-code their column order and use DateToString and
''' BooleanToInt to normalise dates and flags. The generic Ecomm_DataGeneration variants take their
''' columns from the table itself and return four SQL fragments ahead of the file names.
''' </summary>
Public Class clsGenerateScript


    ''' <summary>
    ''' Turns a date field into the yyyy-MM-dd text used by the exports; a DBNull value yields an
    ''' empty field, so the pipe layout keeps its field count.
    ''' </summary>
    Function DateToString(ByVal dt As Object) As String
        If Not IsDBNull(dt) Then
            ' Format applies the custom pattern to the boxed value, e.g. a value of 5 March 2021
            ' becomes 2021-03-05.
            Return Format(dt, "yyyy-MM-dd")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Maps a flag to 1 or 0 so boolean columns export as digits rather than True/False text.
    ''' </summary>
    Function BooleanToInt(ByVal v As Boolean) As Integer
        ' Either test being true gives 1; only a False value reaches the 0 branch.
        If v = True Or v <> False Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Ensures the export folder StartupPath\PMS-IE\Ecommerce exists by creating the parent first
    ''' and then the child; folders that already exist are left as they are, and every generator
    ''' calls this before writing.
    ''' </summary>
    Sub EcommerceLocation()
        'Create Folder Location
        Dim strFolderLocation As String = Application.StartupPath & "\PMS-IE"

        If Not System.IO.Directory.Exists(strFolderLocation) Then System.IO.Directory.CreateDirectory(strFolderLocation)

        strFolderLocation += "\Ecommerce"

        If Not System.IO.Directory.Exists(strFolderLocation) Then System.IO.Directory.CreateDirectory(strFolderLocation)
    End Sub

    ''' <summary>
    ''' Exports ProdLevel1 as lines of sno, sname, leveldesc and imgpath, returning the names of the
    ''' files written in the order they were written.
    ''' </summary>
    Function ProdLevel1_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        ' CP is the folder EcommerceLocation creates; every WriteAllText below writes into it
        ' under the name held in filen.
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from ProdLevel1"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        ' sb gathers one file's worth of lines, cnt counts the data rows in it, and filen holds
        ' the name the next flush writes to.
        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PRODLEVEL1_" & fileIndex.ToString & ".txt"

        ' The header lists every column the query returned, joined by pipes, while each data line
        ' writes only four named columns, so the header and the rows can differ in field count
        ' when the table has other columns.
        Dim CSVHead As String = ""
        For head = 0 To dt.Columns.Count - 1
            If CSVHead = "" Then
                CSVHead = dt.Columns(head).ColumnName
            Else
                CSVHead = CSVHead & "|" & dt.Columns(head).ColumnName
            End If
        Next

        For Each dr As DataRow In dt.Rows
            ' cnt is zero at the start of every chunk, so the header is repeated at the top of
            ' each file, not just the first.
            If cnt = 0 Then
                li = CSVHead & vbCrLf
                sb.Append(li)
            End If
            cnt += 1
            ' Columns are read by name, so the table must have sno, sname, leveldesc and imgpath
            ' or the DataRow indexer throws.
            li = dr("sno").ToString & "|" & dr("sname").ToString & "|" & dr("leveldesc").ToString & "|" & dr("imgpath").ToString & vbCrLf
            sb.Append(li)
            ' The test fires after the 501st row, so a full file holds 501 data lines plus the
            ' header; then the counter and builder reset and the next file name is prepared.
            If cnt > 500 Then
                ' The append flag False replaces any file of the same name left by an earlier run.
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PRODLEVEL1_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        ' Rows left after the last full chunk go to one more file; with an empty table no header
        ' was ever appended, so nothing is written and the returned list is empty.
        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PRODLEVEL1_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports ProdLevel2 with its parent link Level1no between sname and leveldesc; unlike the
    ''' level-1 export no header line is written, so files hold data lines only.
    ''' </summary>
    Function ProdLevel2_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from ProdLevel2"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PRODLEVEL2_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1
            li = dr("sno").ToString & "|" & dr("sname").ToString & "|" & dr("Level1no").ToString & "|" & dr("leveldesc").ToString & "|" & dr("imgpath").ToString & vbCrLf
            sb.Append(li)
            ' Same 501-row split as the level-1 export; a table of 1002 rows fills two files
            ' exactly and leaves nothing for the final write.
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PRODLEVEL2_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        ' Only a partial chunk reaches this write; an empty table returns an empty list.
        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PRODLEVEL2_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports ProdLevel3 in the level-2 layout, with Level2no as the parent link and no header
    ''' line.
    ''' </summary>
    Function ProdLevel3_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from ProdLevel3"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PRODLEVEL3_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1
            li = dr("sno").ToString & "|" & dr("sname").ToString & "|" & dr("Level2no").ToString & "|" & dr("leveldesc").ToString & "|" & dr("imgpath").ToString & vbCrLf
            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PRODLEVEL3_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PRODLEVEL3_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports ProdLevel4 in the same layout, with Level3no as the parent link and no header line.
    ''' </summary>
    Function ProdLevel4_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from ProdLevel4"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PRODLEVEL4_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1
            li = dr("sno").ToString & "|" & dr("sname").ToString & "|" & dr("Level3no").ToString & "|" & dr("leveldesc").ToString & "|" & dr("imgpath").ToString & vbCrLf
            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PRODLEVEL4_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PRODLEVEL4_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports the LevelProducts mapping as two fields per line, Pno1 then Levelno, with no header,
    ''' in files of up to 501 lines.
    ''' </summary>
    Function LevelProducts_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from LevelProducts"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "LEVELPRODUCTS_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1
            li = dr("Pno1").ToString & "|" & dr("Levelno").ToString & vbCrLf
            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "LEVELPRODUCTS_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "LEVELPRODUCTS_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function
    ''' <summary>
    ''' Exports the GROUP table; the name is bracketed because GROUP is an SQL reserved word.
    ''' </summary>
    Function ProductGroup_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from [GROUP]"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PRODUCTGROUP_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1

            ' The double pipes emit empty fields, so each line has twelve positional fields:
            ' StopBilling is the sixth field and leveldesc the tenth, and a reader must count the
            ' blank slots.
            li = dr("gno").ToString & "|" & dr("groupno").ToString & "|" & dr("groupname").ToString & "|" & dr("AllowNegativeStock").ToString & "||" _
            & dr("StopBilling").ToString & "|" & dr("SpecialRemarks").ToString & "|" & dr("BillingOn").ToString & "||" & dr("leveldesc").ToString & "|" & dr("imgpath").ToString & "|" & dr("Grppos").ToString & vbCrLf

            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PRODUCTGROUP_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PRODUCTGROUP_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports the Unit table in the same chunked, header-less form.
    ''' </summary>
    Function ProductUnit_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from [Unit]"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "UNIT_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1

            ' The double pipe after subhead3 leaves an empty fifth field, so each line has seven
            ' fields and subhead4 is the sixth.
            li = dr("unitno").ToString & "|" & dr("subhead1").ToString & "|" & dr("subhead2").ToString & "|" & dr("subhead3").ToString & "||" _
            & dr("subhead4").ToString & "|" & dr("subhead5").ToString & vbCrLf

            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "UNIT_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "UNIT_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports PRODUCT with a long fixed field order; the layout is positional, so inserting or
    ''' reordering a column here shifts every later field for whoever reads the file.
    ''' </summary>
    Function Product_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from [PRODUCT]"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PRODUCT_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1

            ' Date columns pass through DateToString, so nulls become empty and values use
            ' yyyy-MM-dd. Flag columns such as opening, saleable, flat, SampleDetail and PrdBlock
            ' go through CBool and BooleanToInt to become 1 or 0. Every other column uses its
            ' default ToString text.
            li = dr("pno1").ToString & "|" & dr("pno").ToString & "|" & dr("groupname").ToString & "|" & dr("unit").ToString & "|" & dr("pname").ToString & "|" & dr("packing").ToString & "|" & dr("pack1").ToString & "|" & dr("pack2").ToString & "|" & dr("company").ToString & "|" _
            & dr("scheme1").ToString & "|" & dr("scheme2").ToString & "|" & dr("minimum").ToString & "|" & dr("maximum").ToString & "|" & dr("less").ToString & "|" & DateToString(dr("minimumdatefrom")) & "|" & DateToString(dr("minimumdateto")) & "|" & DateToString(dr("maximumdatefrom")) & "|" & DateToString(dr("maximumdateto")) & "|" & dr("purchaserate").ToString & "|" & dr("salerate").ToString & "|" & dr("instrate").ToString & "|" & dr("msrrate").ToString & "|" & dr("mrp").ToString & "|" & dr("PURCHASETAX").ToString & "|" & dr("SALETAX").ToString & "|" & dr("traderate").ToString & "|" & dr("mfg").ToString & "|" & BooleanToInt(CBool(dr("opening"))).ToString & "|" & dr("noofcase").ToString & "|" & BooleanToInt(CBool(dr("saleable"))).ToString & "|" & dr("saleableno").ToString & "|" & dr("average").ToString & "|" & DateToString(dr("averagefromdate")) & "|" & DateToString(dr("averagetodate")) & "|" & dr("ToutTax").ToString & "|" & dr("TinTax").ToString & "|" & dr("commission").ToString & "|" & BooleanToInt(CBool(dr("flat"))).ToString & "|" & dr("ProductPrintName").ToString & "|" & dr("SaleTaxRetail").ToString & "|" & dr("Rack").ToString & "|" & dr("DPack").ToString & "|" & dr("SampleTax").ToString & "|" & dr("SampleConvFactor").ToString & "|" & BooleanToInt(CBool(dr("SampleDetail"))).ToString & "|" & dr("ProdPack").ToString & "|" & dr("Weight").ToString & "|" & BooleanToInt(CBool(dr("PrdBlock"))).ToString & "|" & dr("MBatch").ToString & "|" & DateToString(dr("EDate")) & "|" & dr("KotMaster").ToString & "|" & dr("PMargin").ToString & "|" & dr("Compdetail").ToString & "|" & dr("NoDiscount").ToString & "|" & dr("Discount2").ToString & "|" & dr("Getup").ToString & "|" & dr("PPlan").ToString & "|" & dr("caserate").ToString & "|" & dr("packrate").ToString & "|" & dr("dpackrate").ToString & "|" & dr("ImgProductPath").ToString & "|" & dr("sqlflag").ToString & "|" & dr("sqlite").ToString & "|" & dr("GNO").ToString & "|" & dr("curQty").ToString & "|" & dr("Loose").ToString & "|" & dr("currentcaserate").ToString & "|" & dr("currentpackrate").ToString & "|" & dr("currentdpackrate").ToString & "|" & dr("UPC").ToString & "|" & dr("IUC").ToString & "|" & dr("Potancil").ToString & "|" & dr("Cspoint").ToString & "|" & dr("producttype").ToString & "|" & dr("PURTAXRETAIL").ToString & "|" & dr("TINTAXRETAIL").ToString & "|" & dr("TOUTTAXRETAIL").ToString & "|" _
            & dr("gstProdCategory").ToString & "|" & dr("DEEMEDEXPORT").ToString & "|" & dr("ITC").ToString & "|" & dr("SALERATECHARGE").ToString & "|" & dr("SALECONDITION").ToString & "|" & dr("STAXCHARGEWISE").ToString & "|" & dr("STAXRETAILCHARGEWISE").ToString & "|" & dr("status").ToString & "|" & dr("Level4no").ToString & "|" & dr("SPlan").ToString & "|" & dr("ProductCategoryNo").ToString & "|" & dr("showonline").ToString & "|" & dr("PRODUCT_IUC").ToString & "|" & dr("ProductGrading").ToString & vbCrLf

            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PRODUCT_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PRODUCT_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports TAXPLAN in the same chunked, header-less form.
    ''' </summary>
    Function TaxPlan_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from [TAXPLAN]"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "TAXPLAN_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1

            ' An empty field sits between TaxOnFree and CalculateOn; InclusiveInMrp and
            ' InclusiveInSaleRate are written as 1 or 0 and the rest as their ToString text.
            li = dr("taxname").ToString & "|" & dr("applicablefor").ToString & "|" & dr("account").ToString & "|" & dr("percent").ToString & "|" & dr("taxsur").ToString & _
            "|" & dr("afterbefore").ToString & "|" & dr("orderby").ToString & "|" & dr("printname").ToString & "|" & dr("taxplanaccount").ToString & "|" & dr("reimbursable").ToString & "|" & dr("TaxOnRate").ToString & "|" & dr("TaxOnFree").ToString() & "||" & dr("CalculateOn").ToString() & "|" & BooleanToInt(CBool(dr("InclusiveInMrp"))).ToString() & "|" & BooleanToInt(CBool(dr("InclusiveInSaleRate"))).ToString() & "|" & dr("LessPerOnAmt").ToString() & "|" & dr("ExciseOnMrp").ToString() & "|" & dr("MrpExcisePer").ToString() & "|" & dr("Sno").ToString() & "|" & dr("schemewisetaxplan").ToString() & "|" & dr("doinclusiveafterdiscount").ToString() & "|" & dr("interstatetax").ToString() & "|" & dr("TAXINQTY").ToString() & vbCrLf

            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "TAXPLAN_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "TAXPLAN_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports PARTY in the same chunked, header-less form with a fixed positional field order.
    ''' </summary>
    Function PARTY_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from [PARTY]"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        fileIndex += 1
        filen = "PARTY_" & fileIndex.ToString & ".txt"

        For Each dr As DataRow In dt.Rows
            cnt += 1

            ' The odate, cdate, validity and licence dates become yyyy-MM-dd or empty.
            ' billwisedetail and Supplier are converted with CBool. The five YesNo columns near
            ' the end are passed to BooleanToInt directly and rely on VB's implicit conversion to
            ' Boolean.
            li = dr("pcode").ToString & "|" & dr("pname").ToString & "|" & dr("address1").ToString & "|" & dr("address2").ToString & "|" & dr("city").ToString & "|" & _
            dr("state").ToString & "|" & dr("stdcode").ToString & "|" & dr("email").ToString & "|" & dr("debit").ToString & "|" & dr("credit").ToString & "|" & dr("bname").ToString & "|" & dr("baccount").ToString & "|" & dr("opening").ToString & "|" & DateToString(dr("odate")) & "|" & dr("accounttype").ToString & "|" & dr("ceregno").ToString & "|" & dr("range").ToString & "|" & dr("ecc").ToString & "|" & dr("transport").ToString & "|" & DateToString(dr("cdate")) & "|" & dr("partydistrict").ToString & "|" & dr("creditlimit").ToString & "|" & dr("creditdays").ToString & "|" & dr("msrno").ToString & "|" & dr("contactperson").ToString & "|" & BooleanToInt(CBool(dr("billwisedetail"))).ToString & "|" & dr("dropening").ToString & "|" & dr("cropening").ToString & "|" & dr("phone1").ToString & "|" & dr("phone2").ToString & "|" & dr("phone3").ToString & "|" & dr("pincode").ToString & "|" & dr("faxno").ToString & "|" & dr("cstno").ToString & "|" & dr("bstno").ToString & "|" & dr("accountorder").ToString & "|" & dr("interestrate").ToString & "|" & dr("dlno").ToString & "|" & dr("billsforlock").ToString & "|" & dr("PrintName").ToString & "|" & dr("LockingDays").ToString & "|" & dr("dlno2").ToString & "|" & dr("address3").ToString & "|" & BooleanToInt(CBool(dr("Supplier"))).ToString & "|" & DateToString(dr("Validupto1")) & "|" & DateToString(dr("Validupto2")) & "|" & dr("FoodLicenceNo").ToString & "|" & dr("monthlygross").ToString & "|" & dr("sqlflag").ToString & "|" & dr("sqlite").ToString & "|" & DateToString(dr("dl1valid")) & "|" & DateToString(dr("dl2valid")) & "|" & dr("refcode").ToString & "|" & dr("baccountNo").ToString & "|" & dr("bbranchName").ToString & "|" & dr("bbranchcode").ToString & "|" & dr("IFSCCODE").ToString & "|" & dr("statecode").ToString & "|" & dr("ImgPartyPath").ToString & "|" & dr("PLACEOFSUPPLY").ToString & "|" & dr("PLACEOFDELIVERY").ToString & "|" & dr("FLgstintypeD2").ToString & "|" & dr("Aadhaarno").ToString & "|" & dr("pancardno").ToString & "|" & dr("partytype").ToString & "|" & dr("SEZTYPE").ToString & "|" & dr("UINNO").ToString & "|" & DateToString(dr("FoodLicenseExpDate")) & "|" & dr("PartyDistanceInKM").ToString & "|" & dr("TransModeNo").ToString & "|" & dr("Modoftransport").ToString & "|" & dr("Depreciation").ToString & "|" & BooleanToInt(dr("prodRateYesNo")).ToString() & "|" & BooleanToInt(dr("groupProdTaxYesNo")).ToString() & "|" & BooleanToInt(dr("compNameYesNo")).ToString() & "|" & BooleanToInt(dr("extraAdjYesNo")).ToString() & "|" & BooleanToInt(dr("oprCreditLimitYesNo")).ToString() & "|" & dr("defaultcashcredit").ToString & vbCrLf

            sb.Append(li)
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                fileIndex += 1
                filen = "PARTY_" & fileIndex.ToString & ".txt"
                cnt = 0
                sb.Clear()
            End If
        Next

        If sb.Length > 0 Then
            fileIndex += 1
            filen = "PARTY_" & fileIndex.ToString() & ".txt"
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Exports STOCK, naming each file when its chunk starts, so flushed files and the final
    ''' remainder share one numbering sequence: 1200 rows give STOCK_1 and STOCK_2 with 501 rows
    ''' each and STOCK_3 with 198.
    ''' </summary>
    Function STOCK_DataGeneration(ByVal conString As String) As ArrayList
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        Dim str As String = "Select * from [STOCK]"
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using
        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0


        ' The header lists all columns the query returned, joined by pipes, independent of the
        ' fixed field list written per row.
        Dim StockHead As String = ""
        For head = 0 To dt.Columns.Count - 1
            If StockHead = "" Then
                StockHead = dt.Columns(head).ColumnName
            Else
                StockHead += "|" + dt.Columns(head).ColumnName
            End If
        Next


        For Each dr As DataRow In dt.Rows
            ' Starting a chunk both picks the file name and writes the header, so every STOCK file
            ' begins with the column list.
            If cnt = 0 Then
                fileIndex += 1
                filen = "STOCK_" & fileIndex.ToString & ".txt"
                li = StockHead & vbCrLf
                sb.Append(li)
            End If
            cnt += 1

            ' The field order is fixed and positional; mfgdate, expdate, entdate and stkDt go
            ' through DateToString, and the rest use ToString.
            li = dr("pno1").ToString & "|" & dr("pno2").ToString & "|" & dr("batchno").ToString & "|" & DateToString(dr("mfgdate")) & "|" & DateToString(dr("expdate")) & "|" & _
            DateToString(dr("entdate")) & "|" & dr("quantity").ToString & "|" & dr("purchaserate").ToString & "|" & dr("salerate").ToString & "|" & dr("mrp").ToString & "|" & dr("msrrate").ToString & "|" & _
            dr("instrate").ToString & "|" & dr("netrate").ToString & "|" & dr("excise").ToString & "|" & dr("traderate").ToString & "|" & dr("scheme").ToString & "|" & dr("discount").ToString & "|" & _
            dr("Actualrate").ToString & "|" & dr("CstSuffered").ToString & "|" & dr("FalseScheme").ToString & "|" & dr("PRateWExcise").ToString & "|" & dr("FExcise").ToString & "|" & dr("NewMrp").ToString & "|" & dr("NewSaleRate").ToString & "|" & _
            dr("Kot").ToString & "|" & dr("fquantity").ToString & "|" & dr("sqlflag").ToString & "|" & dr("sqlite").ToString & "|" & _
            dr("SALETAX").ToString & "|" & dr("ToutTax").ToString & "|" & dr("PURCHASETAX").ToString & "|" & dr("TinTax").ToString & "|" & DateToString(dr("stkDt")) & "|" & dr("bSIZE").ToString & "|" & dr("bColor").ToString & "|" & dr("pWeight").ToString & "|" & dr("bLength").ToString & "|" & dr("bDesc1").ToString & "|" & dr("bDesc2").ToString & "|" & dr("bDesc3").ToString & "|" & dr("bDesc4").ToString & "|" & dr("bDesc5").ToString & "|" & dr("bImage").ToString & "|" & dr("batchdisplayname").ToString & vbCrLf

            sb.Append(li)
            ' A full file holds 501 data rows plus the header; filen is not changed here because
            ' the next chunk names its own file.
            If cnt > 500 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                cnt = 0
                sb.Clear()
            End If
        Next

        ' The remainder is written under the name chosen when its chunk began; an empty table
        ' writes nothing and returns an empty list.
        If sb.Length > 0 Then
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function


    ''' <summary>
    ''' Exports any table by name. It returns SQL fragments for matching and merging the exported
    ''' rows, followed by the names of files holding the rows in the V2 encoding. Files hold up to
    ''' 10,000 rows each and are named TABLE_UniqueId_n.txt. WebMno is set only for the MONEY table.
    ''' </summary>
    Function Ecomm_DataGeneration(ByVal conString As String, ByVal UniqueId As String, ByVal TableName As String, ByVal PrimaryFieldsName As String, Optional ByVal WhereClouse As String = "", Optional ByRef WebMno As String = "") As ArrayList
        ' Upper-casing makes the file names and the MONEY test independent of the caller's casing.
        TableName = TableName.ToUpper
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        ' WhereClouse is appended right after the closing bracket, so a filter must be passed as a
        ' complete clause such as " WHERE ...".
        Dim str As String = "Select * from [" & TableName & "]" + WhereClouse
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            ' FillSchema loads column types, constraints and key information from the source into
            ' dt before Fill adds the rows.
            da.FillSchema(dt, SchemaType.Source)
            da.Fill(dt)
        End Using
        If TableName.ToUpper = "MONEY" Then
            ' For MONEY, the distinct WEBMNO values are joined with commas and handed back through
            ' the ByRef WebMno; the result must contain a WEBMNO column.
            WebMno = String.Join(",", dt.DefaultView.ToTable(True, "WEBMNO").Rows.Cast(Of Object)().[Select](Function(row) row("WEBMNO")).Distinct().ToArray())
            If WebMno.Trim <> "" Then
                ' Text before the first M is dropped, e.g. "0,M12,M15" becomes "M12,M15"; if no M
                ' appears, the joined string is kept as it is.
                Dim startIndex = WebMno.Trim.IndexOf("M")
                If startIndex <> -1 Then
                    WebMno = WebMno.Trim.Substring(startIndex).Trim
                End If
            End If
        End If

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0
        ' EncodeHeader builds the header line from the table's columns; it is written at the top
        ' of every file, including the header-only file for an empty result.
        Dim CSVHead As String = EcommerceUploadFormatV2.EncodeHeader(dt.Columns)
        Dim InsertHead As String = ""
        Dim InsertDataHead As String = ""
        Dim UpdateQuery As String = ""
        Dim PFVC As String = ""

        ' The actual column names are passed so ResolvePrimaryFieldNames can settle the key fields
        ' for this table from PrimaryFieldsName.
        Dim availableColumns As New List(Of String)()
        For Each dc As DataColumn In dt.Columns
            availableColumns.Add(dc.ColumnName)
        Next
        Dim primaryFieldNames As HashSet(Of String) = EcommerceUploadSelectionPolicy.ResolvePrimaryFieldNames(TableName, PrimaryFieldsName, availableColumns)
        ' PFVC joins the key fields into a match condition between aliases a and b, e.g. keys ID
        ' and CODE give " a.[ID] = b.[ID] and a.[CODE] = b.[CODE]"; an empty key set leaves it
        ' empty.
        For Each ItemName As String In primaryFieldNames
            If PFVC = "" Then
                PFVC = " a.[" & ItemName & "] = b.[" & ItemName & "]"
            Else
                PFVC = PFVC & " and a.[" & ItemName & "] = b.[" & ItemName & "]"
            End If
        Next

        ' Walks the columns in order to build three lists. InsertHead holds bracketed upper-case
        ' names and InsertDataHead the same names prefixed with b. UpdateQuery holds name= b.name
        ' pairs for non-key columns only. Example: columns Id and Name with key Id give "[ID],
        ' [NAME]", "b.[ID], b.[NAME]" and "[NAME]= b.[NAME]".
        For item = 0 To dt.Columns.Count - 1
            Dim ColumnName As String = ""
            ColumnName = dt.Columns(item).ColumnName
            ColumnName = "[" & ColumnName.ToUpper & "]"

            ' The key test uses the column's original name, not the upper-cased bracketed form, so
            ' whether a column counts as a key depends on how the returned set compares names.
            If Not primaryFieldNames.Contains(dt.Columns(item).ColumnName) Then
                If UpdateQuery = "" Then
                    UpdateQuery = ColumnName & "= b." & ColumnName
                Else
                    UpdateQuery = UpdateQuery & ", " & ColumnName & "= b." & ColumnName
                End If
            End If


            If InsertHead = "" Then
                InsertHead = ColumnName
                InsertDataHead = "b." & ColumnName
            Else
                InsertHead = InsertHead & ", " & ColumnName
                InsertDataHead = InsertDataHead & ", b." & ColumnName
            End If
        Next
        ' Order matters: callers read entries 0 to 3 as these SQL fragments and every entry from
        ' index 4 on as a file name.
        FileNames.Add(InsertHead)
        FileNames.Add(InsertDataHead)
        FileNames.Add(UpdateQuery)
        FileNames.Add(PFVC)

        ' An empty result still yields one file holding only the header, so the receiving side
        ' gets the column layout; the list then has exactly five entries.
        If dt.Rows.Count = 0 Then
            fileIndex += 1
            filen = TableName & "_" & UniqueId & "_" & fileIndex.ToString & ".txt"
            FileNames.Add(filen)
            ' UTF8Encoding(False) writes UTF-8 without a byte-order mark, as every write in this
            ' method does.
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, CSVHead & vbCrLf, False, New System.Text.UTF8Encoding(False))
            Return FileNames
        End If

        For Each dr As DataRow In dt.Rows
            ' Each chunk picks its file name and writes the header first, so all files share one
            ' numbering sequence and each starts with the header.
            If cnt = 0 Then
                fileIndex += 1
                filen = TableName & "_" & UniqueId & "_" & fileIndex.ToString & ".txt"
                li = CSVHead & vbCrLf
                sb.Append(li)
            End If
            cnt += 1

            sb.Append(EcommerceUploadFormatV2.EncodeRow(dr, dt.Columns) & vbCrLf)
            ' Flushes after 10,000 rows, e.g. 25,000 rows give files _1 and _2 with 10,000 rows
            ' each and _3 with 5,000.
            If cnt > 9999 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False, New System.Text.UTF8Encoding(False))
                FileNames.Add(filen)
                cnt = 0
                sb.Clear()
            End If
        Next

        ' The remainder is written under the name chosen when its chunk began.
        If sb.Length > 0 Then
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False, New System.Text.UTF8Encoding(False))
        End If

        Return FileNames
    End Function

    ''' <summary>
    ''' Builds a readable identifier for a row from its key fields as "FIELD=value" pairs joined by
    ''' ", ", skipping key names the table does not have.
    ''' </summary>
    Private Shared Function DescribeUploadRecord(ByVal row As DataRow, ByVal primaryFieldNames As IEnumerable(Of String), ByVal rowNumber As Integer) As String
        Dim descriptors As New List(Of String)()
        For Each fieldName As String In primaryFieldNames
            If Not row.Table.Columns.Contains(fieldName) Then Continue For
            ' Null key values show as "(empty)"; other values are formatted with the invariant
            ' culture, so numbers and dates read the same on any machine.
            Dim valueText As String = "(empty)"
            If Not row.IsNull(fieldName) Then
                valueText = Convert.ToString(row(fieldName), System.Globalization.CultureInfo.InvariantCulture)
            End If
            ' Line breaks are flattened to spaces so the description stays on one line.
            valueText = valueText.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
            descriptors.Add(fieldName & "=" & valueText)
        Next

        ' If none of the key fields exists in the table, the row number is used instead, e.g.
        ' "upload row 7".
        If descriptors.Count > 0 Then
            Return String.Join(", ", descriptors.ToArray())
        End If
        Return "upload row " & rowNumber.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Returns the same layout as Ecomm_DataGeneration: four SQL fragments, then file names. It
    ''' differs in writing a plain pipe-joined header of column names and formatting each value
    ''' itself. It also has no FillSchema, no MONEY handling and no header-only file.
    ''' </summary>
    Function Ecomm_DataGeneration_G020621(ByVal conString As String, ByVal UniqueId As String, ByVal TableName As String, ByVal PrimaryFieldsName As String, Optional ByVal WhereClouse As String = "") As ArrayList
        TableName = TableName.ToUpper
        Dim FileNames As New ArrayList()
        Dim CP As String = Application.StartupPath & "\PMS-IE\Ecommerce"
        Call EcommerceLocation()
        ' The filter argument is cleared here, so this variant reads the whole table whatever the
        ' caller passes.
        WhereClouse = ""
        WhereClouse = ""


        Dim str As String = "Select * from [" & TableName & "]" + WhereClouse
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter(str, conString)
            da.Fill(dt)
        End Using

        Dim sb As New System.Text.StringBuilder()
        Dim cnt As Integer = 0
        Dim li As String = ""
        Dim filen As String = ""
        Dim fileIndex As Integer = 0

        Dim CSVHead As String = ""
        Dim InsertHead As String = ""
        Dim InsertDataHead As String = ""
        Dim UpdateQuery As String = ""
        Dim PFVC As String = ""
        Dim PrimaryList As New ArrayList()
        ' Key names are upper-cased and trimmed, e.g. "id, Code" becomes ID and CODE; they are
        ' compared below with upper-cased column names, so key matching ignores case.
        PrimaryList = New ArrayList(Split(PrimaryFieldsName.ToUpper, ",").Select(Function(s) s.Trim()).ToArray())
        For Each it In PrimaryList
            If PFVC = "" Then
                PFVC = " a.[" & it & "] = b.[" & it & "]"
            Else
                PFVC = PFVC & " and a.[" & it & "] = b.[" & it & "]"
            End If
        Next
        For item = 0 To dt.Columns.Count - 1
            Dim ColumnName As String = ""
            ColumnName = dt.Columns(item).ColumnName
            If CSVHead = "" Then
                CSVHead = ColumnName
            Else
                CSVHead = CSVHead & "|" & ColumnName
            End If
            ColumnName = "[" & ColumnName.ToUpper & "]"

            ' The brackets are stripped again so the bare upper-case name can be looked up in
            ' PrimaryList.
            If Not (PrimaryList.Contains(ColumnName.Replace("[", "").Replace("]", ""))) Then
                If UpdateQuery = "" Then
                    UpdateQuery = ColumnName & "= b." & ColumnName
                Else
                    UpdateQuery = UpdateQuery & ", " & ColumnName & "= b." & ColumnName
                End If
            End If


            If InsertHead = "" Then
                InsertHead = ColumnName
                InsertDataHead = "b." & ColumnName
            Else
                InsertHead = InsertHead & ", " & ColumnName
                InsertDataHead = InsertDataHead & ", b." & ColumnName
            End If
        Next
        FileNames.Add(InsertHead)
        FileNames.Add(InsertDataHead)
        FileNames.Add(UpdateQuery)
        FileNames.Add(PFVC)

        For Each dr As DataRow In dt.Rows
            If cnt = 0 Then
                fileIndex += 1
                filen = TableName & "_" & UniqueId & "_" & fileIndex.ToString & ".txt"
                li = CSVHead & vbCrLf
                sb.Append(li)
            End If
            cnt += 1
            Dim RowVal As String = ""
            Dim CRowVal As String = ""
            For items As Integer = 0 To dt.Columns.Count - 1
                ' DateTime columns export as yyyy-MM-dd or empty, Boolean columns as 1 or 0, and
                ' every other column by ToString.
                If dt.Columns(items).DataType Is System.Type.GetType("System.DateTime") Then
                    RowVal = DateToString(dr.Item(dt.Columns(items)))
                ElseIf dt.Columns(items).DataType Is System.Type.GetType("System.Boolean") Then
                    RowVal = BooleanToInt(CBool(dr.Item(dt.Columns(items)))).ToString()
                Else
                    RowVal = dr.Item(dt.Columns(items)).ToString()
                End If
                If CRowVal = "" Then
                    CRowVal = RowVal
                Else
                    CRowVal = CRowVal & "|" & RowVal
                End If
            Next

            li = CRowVal & vbCrLf
            sb.Append(li)
            ' Same 10,000-row split as the V2 export, with the header repeated at the top of each
            ' file.
            If cnt > 9999 Then
                My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
                FileNames.Add(filen)
                cnt = 0
                sb.Clear()
            End If
        Next

        ' An empty table writes no file, so the list then holds only the four SQL fragments.
        If sb.Length > 0 Then
            FileNames.Add(filen)
            My.Computer.FileSystem.WriteAllText(CP & "\" & filen, sb.ToString, False)
        End If

        Return FileNames
    End Function


End Class
