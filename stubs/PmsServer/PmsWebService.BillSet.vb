' Part of the stand-in web service (see Program.vb): the bill-set zips, kept in the files folder
' where the plain downloads of billset.example find them too.
Imports System.Web.Services

Partial Public Class PmsWebService

    ''' <summary>
    ''' The common bill set: files/billset.example/fl/dfile/pmsBillSet.zip.
    ''' </summary>
    <WebMethod>
    Public Function dmDownloadBillSettingPmsw() As Byte()
        Return ReadIfPresent(Path.Combine(Store.FilesFolder, "billset.example", "fl", "dfile", "pmsBillSet.zip"))
    End Function

    ''' <summary>
    ''' The licence's own bill set: files/billset.example/db/billset/&lt;licno&gt;/pmsBillSet.zip.
    ''' </summary>
    <WebMethod>
    Public Function dmAutoDownloadXmlFileToWnd(licno As String) As Byte()
        Return ReadIfPresent(Path.Combine(Store.FilesFolder, "billset.example", "db", "billset", SafeName(licno), "pmsBillSet.zip"))
    End Function

    Private Shared Function ReadIfPresent(file As String) As Byte()
        If Not IO.File.Exists(file) Then Return Nothing
        Return IO.File.ReadAllBytes(file)
    End Function

End Class
