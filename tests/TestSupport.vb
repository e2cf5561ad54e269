Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' A company file made from stubs/pms-company.sql in a folder of its own, seeded and read with
''' SQLite directly.
''' </summary>
Friend NotInheritable Class CompanyFile
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly Path As String

    Public Sub New()
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "lannoNo-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Path = IO.Path.Combine(Folder, "company.accdb")
        Execute(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pms-company.sql")))
    End Sub

    Public ReadOnly Property ConnectionString As String
        Get
            Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path & ";Persist Security Info=False"
        End Get
    End Property

    Public Sub Execute(sql As String, ParamArray values As Object())
        Using connection As New SqliteConnection("Data Source=" & Path)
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

    Public Function Query(sql As String) As DataTable
        Dim table As New DataTable()
        Using adapter As New SqliteDataAdapter(sql, "Data Source=" & Path)
            adapter.Fill(table)
        End Using
        Return table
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
    ''' Runs a private handler of a form, as the control's event would.
    ''' </summary>
    Public Sub Raise(target As Object, handlerName As String, e As EventArgs)
        target.GetType().GetMethod(handlerName, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(target, New Object() {target, e})
    End Sub

    Public Sub Pump(Optional milliseconds As Integer = 100)
        Dim until = DateTime.UtcNow.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.UtcNow < until
    End Sub
End Module
