' Part of the stand-in web service (see Program.vb): bills on cloud, stored in the files folder
' under files/bills.example/pmsbills/, where the plain downloads of the bill links find them.
Imports System.Web.Services

Partial Public Class PmsWebService

    ''' <summary>
    ''' The base address of the stored bills.
    ''' </summary>
    <WebMethod>
    Public Function asReadBillOnCloudLocation() As String
        Return "http://bills.example/pmsbills"
    End Function

    ''' <summary>
    ''' Writes one chunk of a bill at its offset.
    ''' </summary>
    <WebMethod>
    Public Function asUploadBillsOnCloud(asFileNameToUpload As String, <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> buffer As Byte(), Offset As Long) As String
        Dim folder As String = Path.Combine(Store.FilesFolder, "bills.example", "pmsbills")
        Directory.CreateDirectory(folder)
        WriteAt(Path.Combine(folder, SafeName(asFileNameToUpload)), buffer, Offset)
        Return "OK"
    End Function

End Class
