' Part of the stand-in web service (see Program.vb): the cloud drive of the backups. A
' registration's files are kept in files/www.cloud-files.example/DB/PMSCLOUD/<reg>/, where the
' plain downloads of the restore find them.
Imports System.Globalization
Imports System.Web.Services

Partial Public Class PmsWebService

    Private Shared Function CloudFolder() As String
        Dim folder As String = Path.Combine(Store.FilesFolder, "www.cloud-files.example", "DB", "PMSCLOUD")
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' The allotted and the used MB of the registration's cloud files.
    ''' </summary>
    <WebMethod>
    Public Function pmsGetSizeInformationForCloud(licNo As String) As Object()
        Dim allotted As DataTable = Store.Query("SELECT allottedmb FROM CloudAllotment WHERE regno=@p1", licNo)
        Dim folder As String = Path.Combine(CloudFolder(), SafeName(licNo))
        Dim used As Long = If(Directory.Exists(folder), New DirectoryInfo(folder).GetFiles().Sum(Function(f) f.Length), 0L)
        Return New Object() {If(allotted.Rows.Count = 0, "0", Convert.ToString(allotted.Rows(0)(0), CultureInfo.InvariantCulture)),
                             Math.Round(used / (1024.0 * 1024.0), 2).ToString(CultureInfo.InvariantCulture)}
    End Function

    ''' <summary>
    ''' Writes one chunk of a backup zip at its offset in the registration's cloud folder.
    ''' </summary>
    <WebMethod>
    Public Function asUploadPartialFileOnPMSCLOUD(asFileName As String, <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> buffer As Byte(), Offset As Long, asRegNo As String) As String
        Dim folder As String = Path.Combine(CloudFolder(), SafeName(asRegNo))
        Directory.CreateDirectory(folder)
        WriteAt(Path.Combine(folder, SafeName(asFileName)), buffer, Offset)
        Return "OK"
    End Function

    ''' <summary>
    ''' The registrations with cloud files, after the "ALL" row the restore form expects first.
    ''' </summary>
    <WebMethod>
    Public Function asReturnRegistrationListFromPMSCloud() As DataTable
        Dim list As New DataTable("Registrations")
        list.Columns.Add("REGNO", GetType(String))
        list.Rows.Add("ALL")
        For Each folder As String In Directory.GetDirectories(CloudFolder()).OrderBy(Function(f) f, StringComparer.OrdinalIgnoreCase)
            list.Rows.Add(Path.GetFileName(folder))
        Next
        Return list
    End Function

    <WebMethod>
    Public Function asReturnRegistrationWiseFiles(asRegNo As String) As DataTable
        Return CloudFiles(New String() {Path.Combine(CloudFolder(), SafeName(asRegNo))})
    End Function

    <WebMethod>
    Public Function asReturnRegistrationAllWiseFiles() As DataTable
        Return CloudFiles(Directory.GetDirectories(CloudFolder()))
    End Function

    ''' <summary>
    ''' DATABASE, SIZE, DATE and REGNO of the files in the registrations' folders.
    ''' </summary>
    Private Shared Function CloudFiles(folders As IEnumerable(Of String)) As DataTable
        Dim files As New DataTable("Files")
        For Each name As String In New String() {"DATABASE", "SIZE", "DATE", "REGNO"}
            files.Columns.Add(name, GetType(String))
        Next
        For Each folder As String In folders.Where(AddressOf Directory.Exists).OrderBy(Function(f) f, StringComparer.OrdinalIgnoreCase)
            For Each file As FileInfo In New DirectoryInfo(folder).GetFiles().OrderBy(Function(f) f.Name, StringComparer.OrdinalIgnoreCase)
                files.Rows.Add(file.Name, Math.Round(file.Length / (1024.0 * 1024.0), 2).ToString(CultureInfo.InvariantCulture) & " MB",
                               file.LastWriteTime.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), Path.GetFileName(folder))
            Next
        Next
        Return files
    End Function

End Class
