Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' SQL run directly on an SQLite file, its values bound as @p1, @p2, ... in order.
''' </summary>
Friend Module SqliteFile
    Public Sub Execute(file As String, sql As String, values As Object())
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command = connection.CreateCommand()
                command.CommandText = sql
                For index = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & (index + 1).ToString(), values(index))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Query(file As String, sql As String) As DataTable
        Dim table As New DataTable()
        Using adapter As New SqliteDataAdapter(sql, "Data Source=" & file)
            adapter.Fill(table)
        End Using
        Return table
    End Function
End Module

''' <summary>
''' A company file made from stubs/pms-company.sql (unless the file named exists already) in a folder
''' of its own, seeded and read with SQLite directly.
''' </summary>
Friend NotInheritable Class CompanyFile
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly Path As String

    Public Sub New(Optional file As String = Nothing)
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "lannoNo-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Path = If(file, IO.Path.Combine(Folder, "company.accdb"))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Path))
        If Not IO.File.Exists(Path) Then Execute(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pms-company.sql")))
    End Sub

    Public ReadOnly Property ConnectionString As String
        Get
            Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path & ";Persist Security Info=False"
        End Get
    End Property

    Public Sub Execute(sql As String, ParamArray values As Object())
        SqliteFile.Execute(Path, sql, values)
    End Sub

    Public Function Query(sql As String) As DataTable
        Return SqliteFile.Query(Path, sql)
    End Function

    Public Function Scalar(sql As String) As Object
        Return Query(sql).Rows(0)(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            IO.Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' Answers every message box shown while it lives (Mono's message box is a form of
''' Application.OpenForms) from a timer on the UI thread, and keeps their texts.
''' </summary>
Friend NotInheritable Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)()
    Public Answer As DialogResult = DialogResult.Yes
    Private ReadOnly _timer As New Timer() With {.Interval = 30}

    Public Sub New()
        AddHandler _timer.Tick, AddressOf Answered
        _timer.Start()
    End Sub

    Private Sub Answered(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name <> "MessageBoxForm" OrElse Not form.Visible Then Continue For
            Texts.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
            form.DialogResult = Answer
        Next
    End Sub

    Public ReadOnly Property Last As String
        Get
            Return If(Texts.Count = 0, Nothing, Texts(Texts.Count - 1))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

Friend Module FormDriver
    ''' <summary>
    ''' Runs a private handler (or a private step without parameters) of a form, as the control's
    ''' event would.
    ''' </summary>
    Public Sub Raise(target As Object, handlerName As String, e As EventArgs)
        Dim handler = target.GetType().GetMethod(handlerName, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
        handler.Invoke(target, If(handler.GetParameters().Length = 0, New Object() {}, New Object() {target, e}))
    End Sub

    Public Sub Pump(Optional milliseconds As Integer = 100)
        Dim until = DateTime.UtcNow.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.UtcNow < until
    End Sub
End Module

''' <summary>
''' The stand-in web service (stubs/PmsServer) on a free loopback port with a data folder of its
''' own, with lannoNo's service settings pointed at it; stopped on Dispose.
''' </summary>
Friend NotInheritable Class StandInServer
    Implements IDisposable

    Public ReadOnly DataFolder As String
    Public ReadOnly Port As Integer
    Private ReadOnly _process As Process

    Public Sub New()
        DataFolder = IO.Path.Combine(IO.Path.GetTempPath(), "lannoNo-server-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(DataFolder)
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim start As New ProcessStartInfo("mono", """" & ServerExe() & """ " & Port.ToString() & " """ & DataFolder & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        _process = Process.Start(start)
        Dim ready = DateTime.UtcNow.AddSeconds(30)
        Do
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", Port)
                    Exit Do
                End Using
            Catch ex As Net.Sockets.SocketException
                If DateTime.UtcNow > ready OrElse _process.HasExited Then Throw New InvalidOperationException("The stand-in server did not start.", ex)
                Threading.Thread.Sleep(100)
            End Try
        Loop
        For Each name In New String() {"lannoNo_pmsservice_pmsWebService", "lannoNo_PmsAppServices_pmsWebService"}
            lannoNo.My.MySettings.Default(name) = Url
        Next
        ' As the program is run with http_proxy: the WCF endpoint of app.config and the plain
        ' downloads of hard-coded hosts reach the stand-in through it.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & Port.ToString())
    End Sub

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port.ToString() & "/pmswebservice.asmx"
        End Get
    End Property

    Private Shared Function ServerExe() As String
        Dim folder As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While folder IsNot Nothing AndAlso Not IO.Directory.Exists(IO.Path.Combine(folder.FullName, "stubs", "PmsServer"))
            folder = folder.Parent
        End While
        Return IO.Path.Combine(folder.FullName, "stubs", "PmsServer", "bin", "Debug", "net48", "PmsServer.exe")
    End Function

    ''' <summary>
    ''' Runs SQL on the server's SQLite file, as a tester fills it.
    ''' </summary>
    Public Sub Execute(sql As String, ParamArray values As Object())
        SqliteFile.Execute(IO.Path.Combine(DataFolder, "pmsserver.db"), sql, values)
    End Sub

    Public Function Query(sql As String) As DataTable
        Return SqliteFile.Query(IO.Path.Combine(DataFolder, "pmsserver.db"), sql)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Net.WebRequest.DefaultWebProxy = Nothing
        Try
            If Not _process.HasExited Then _process.Kill()
            _process.WaitForExit(5000)
        Catch
        End Try
        Try
            IO.Directory.Delete(DataFolder, True)
        Catch
        End Try
    End Sub
End Class
