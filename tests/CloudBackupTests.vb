Imports Ionic.Zip

Public Class CloudBackupTests

    ''' <summary>
    ''' Folder under the server's data folder that holds the cloud copies for licence REG01; the
    ''' backup test counts and unpacks the zips found here, and the restore test seeds one.
    ''' </summary>
    Private Shared Function CloudFolder(server As StandInServer) As String
        Return IO.Path.Combine(server.DataFolder, "files", "www.cloud-files.example", "DB", "PMSCLOUD", "REG01")
    End Function

    ''' <summary>
    ''' The master file and two company files of the licence beside the exe, as the suite keeps them.
    ''' </summary>
    Private Shared Function MakeCompanyFiles() As List(Of CompanyFile)
        Dim files As New List(Of CompanyFile)()
        For Each name In New String() {"pms", "shopone", "shoptwo"}
            ' A file left by an earlier run is removed before CompanyFile opens the path, so each
            ' file starts with only the rows inserted below.
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, name & ".accdb"))
            files.Add(New CompanyFile(IO.Path.Combine(Application.StartupPath, name & ".accdb")))
        Next
        ' The master lists three company paths, but no file exists for '\missing', so the backup
        ' grid is expected to hold only the two real companies.
        files(0).Execute("INSERT INTO master VALUES (1,'\shopone'),(2,'\shoptwo'),(3,'\missing')")
        files(1).Execute("INSERT INTO company(name,licno) VALUES ('One','REG01')")
        files(2).Execute("INSERT INTO company(name,licno) VALUES ('Two','REG01')")
        Return files
    End Function

    Private Shared Function OpenBackup() As lannoNo.asFrmPMSCloudBackup
        ' The arguments pick the backup start form for licence REG01, and DirectCast throws if a
        ' different form type comes back.
        Dim form = DirectCast(Global.lannoNo.My.MyApplication.CreateStartForm(New String() {"/backup", "REG01", ""}), lannoNo.asFrmPMSCloudBackup)
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' A left click on a cell, as the grid gets it from the mouse.
    ''' </summary>
    Private Shared Sub ClickCell(grid As DataGridView, row As Integer, column As Integer)
        Dim cell = grid.GetCellDisplayRectangle(column, row, False)
        For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            ' The protected handlers run in press, release, click order, so the grid applies its
            ' own mouse handling to the cell instead of having its value set; for a cell at (40,
            ' 30) sized 100 by 22, the point sent is (90, 41).
            GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)})
        Next
    End Sub

    ''' <summary>
    ''' Counts chunk-failure lines without clearing the log, and returns 0 when no log exists; the
    ''' test compares the count from before the backup with the count after it.
    ''' </summary>
    Private Shared Function ChunkTimeouts() As Integer
        Dim log = IO.Path.Combine(Application.StartupPath, "OPERATION", "errorlog", "GlobalErrorLog.txt")
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log).Count(Function(line) line.Contains("[CHUNK-EXCEPTION]")), 0)
    End Function

    <Fact>
    Public Sub BackupUploadsTheTickedCompanyFilesWholeAndTheQuotaStopsARunThatDoesNotFit()
        Using server As New StandInServer(), boxes As New MessageBoxes()
            Dim files = MakeCompanyFiles()
            Try
                Dim timeouts = ChunkTimeouts()
                Using form = OpenBackup()
                    Assert.Equal(2, form.dg.Rows.Count)
                    ' Both boxes are ticked through the mouse path, row 1 first and then row 0.
                    ClickCell(form.dg, 1, 0)
                    ClickCell(form.dg, 0, 0)
                    Assert.True(CBool(form.dg.Rows(1).Cells(0).Value) AndAlso CBool(form.dg.Rows(0).Cells(0).Value))
                    ' A user's pause after the quota call: the next call must not wait on its connection.
                    FormDriver.Pump(5000)
                    form.btnAccept.PerformClick()
                    ' Label7 reads 2, the same number as the zips found below.
                    Assert.Equal("2", form.Label7.Text)
                End Using
                ' The backup must add no chunk-failure line to the error log.
                Assert.Equal(timeouts, ChunkTimeouts())
                Dim zips = IO.Directory.GetFiles(CloudFolder(server), "*.zip")
                Assert.Equal(2, zips.Length)
                For Each zip In zips
                    Using archive = ZipFile.Read(zip), unpacked As New IO.MemoryStream()
                        ' Single throws unless the archive has exactly one entry, and that entry's
                        ' bytes must equal the company file beside the exe, so each file is sent
                        ' whole.
                        Dim entry = archive.Entries.Single()
                        entry.Extract(unpacked)
                        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, entry.FileName)), unpacked.ToArray())
                    End Using
                Next

                files(1).Execute("CREATE TABLE filler (data blob)")
                ' A 700,000-byte random blob enlarges the first company file before the second
                ' run.
                files(1).Execute("INSERT INTO filler VALUES (randomblob(700000))")
                ' A 1,048,576-byte zip already takes up space in the licence's cloud folder.
                IO.File.WriteAllBytes(IO.Path.Combine(CloudFolder(server), "old.zip"), New Byte(1048575) {})
                ' An allotment of 1 for REG01, set against the stored zip plus the enlarged file,
                ' is what the second run is expected to exceed.
                server.Execute("INSERT INTO CloudAllotment VALUES ('REG01',1)")
                Using form = OpenBackup()
                    form.dg.Rows(0).Cells(0).Value = True
                    ' Setting the cell value skips the click path, so the upload size is worked
                    ' out by a direct call before accept checks it against the allotment.
                    form.asUploadingSize()
                    form.btnAccept.PerformClick()
                    Assert.StartsWith("Sorry! You have no SUFFICIENT CLOUD SPACE", boxes.Last)
                End Using
                ' The folder still holds the two earlier zips plus old.zip, so the refused run
                ' uploaded nothing.
                Assert.Equal(3, IO.Directory.GetFiles(CloudFolder(server), "*.zip").Length)
            Finally
                ' Each file is disposed before it is deleted, so no open connection keeps it in
                ' use.
                For Each file In files
                    file.Dispose()
                    IO.File.Delete(file.Path)
                Next
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RestoreListsTheStoredZipsAndDownloadsTheTickedOne()
        Using server As New StandInServer(), boxes As New MessageBoxes()
            IO.Directory.CreateDirectory(CloudFolder(server))
            Dim content = New Byte() {80, 75, 3, 4, 9, 9, 9}
            IO.File.WriteAllBytes(IO.Path.Combine(CloudFolder(server), "shop_151226101500.zip"), content)
            ' The download is expected under AutoBackUp, download, REG01 beside the exe, with its
            ' name unchanged.
            Dim target = IO.Path.Combine(Application.StartupPath, "AutoBackUp", "download", "REG01", "shop_151226101500.zip")
            Try
                Using form = DirectCast(Global.lannoNo.My.MyApplication.CreateStartForm(New String() {"/restore"}), lannoNo.asFrmDownloadDbFromPMSCloud)
                    form.Show()
                    ' A short pump lets the form paint before the screen pixel is read.
                    FormDriver.Pump(300)
                    ' What the screen shows of the registration list: its white grid, not the skin behind it.
                    Dim corner = form.dg1.PointToScreen(New Drawing.Point(form.dg1.Width - 5, form.dg1.Height - 5))
                    Using shot As New Drawing.Bitmap(1, 1), canvas = Drawing.Graphics.FromImage(shot)
                        ' One pixel is copied from 5 pixels inside the grid's bottom-right corner.
                        canvas.CopyFromScreen(corner, Drawing.Point.Empty, New Drawing.Size(1, 1))
                        Assert.Equal(Drawing.Color.White.ToArgb(), shot.GetPixel(0, 0).ToArgb())
                    End Using
                    Assert.Equal("ALL", form.dg1.Rows(0).Cells(0).Value)
                    Assert.Equal("REG01", form.dg1.Rows(1).Cells(0).Value)
                    ' Raise calls the handler by name and no real click happens, so the current
                    ' cell is set first to match row 1, column 0, whose handler lists that
                    ' licence's zips in dg2.
                    form.dg1.CurrentCell = form.dg1.Rows(1).Cells(0)
                    FormDriver.Raise(form, "dg1_CellClick", New DataGridViewCellEventArgs(0, 1))
                    Assert.Equal(1, form.dg2.Rows.Count)
                    Assert.Equal("shop_151226101500.zip", form.dg2.Rows(0).Cells(1).Value)
                    form.btnAccept.PerformClick()
                    Assert.Equal("1", form.Label7.Text)
                    Assert.Equal("1", form.Label6.Text)
                End Using
                Assert.Equal(content, IO.File.ReadAllBytes(target))
            Finally
                ' Removes the whole AutoBackUp tree, including the downloaded zip.
                If IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, "AutoBackUp")) Then IO.Directory.Delete(IO.Path.Combine(Application.StartupPath, "AutoBackUp"), True)
            End Try
        End Using
    End Sub

End Class
