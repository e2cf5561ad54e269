' General helpers that work against OleDb databases, the network and the user interface. The query
' helpers swallow exceptions and fall back to MailModule.ConnectionString when no connection
' string is given. The license lookup chains two services: one call returns a server address, then
' a hand-built SOAP request to that server returns the connection string.
Imports System.Data.OleDb
Imports System.Xml
Imports System.Security
Imports System.Net
Imports System.Text
Imports System.IO

Module mdlCommon
    Public MASTERFILE As String
    ''' <summary>
    ''' Allows only digits, the dot, backspace (Chr 8) and Enter (Chr 13). Any other key is replaced
    ''' by Chr(0), which cancels the keystroke in a KeyPress handler. Repeated dots are not
    ''' rejected.
    ''' </summary>
    Public Function KeyValidate(ByVal Intkeyvalue As KeyPressEventArgs) As Integer
        On Error Resume Next
        Dim strvalid As String
        strvalid = "0123456789." + Chr(8) + Chr(13)
        If InStr(strvalid, Intkeyvalue.KeyChar) = 0 Then
            Intkeyvalue.KeyChar = Chr(0)
        End If

        strvalid = Nothing
    End Function
    ''' <summary>
    ''' Returns True only if the test page downloads completely. Its content is ignored, and any
    ''' exception such as a DNS, timeout or HTTP error gives False.
    ''' </summary>
    Function asCheckInternetConnection() As Boolean
        Dim clnt As New System.Net.WebClient
        Dim testPath As String = ""
        testPath = "http://www.connectivity-check.example/fl/index.aspx"
        Try
            Using stream As IO.Stream = clnt.OpenRead(testPath)
                Using reader As New IO.StreamReader(stream)
                    Dim response As String = ""
                    response = reader.ReadToEnd()
                End Using
            End Using
            asCheckInternetConnection = True
        Catch ex As Exception
            asCheckInternetConnection = False
        Finally
            clnt.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' On error the caller gets an empty or partly filled table, which looks the same as a query
    ''' that returned no rows.
    ''' </summary>
    Public Function pmsFillDataTable(ByVal Query As String, Optional ByVal ConnectionString As String = "") As DataTable
        Dim datatable As New DataTable
        If ConnectionString = "" Then ConnectionString = MailModule.ConnectionString
        Try
            Dim da As New OleDbDataAdapter
            da = New OleDbDataAdapter(Query, ConnectionString)
            da.Fill(datatable)
            da.Dispose()
            Return datatable
        Catch ex As Exception
            Return datatable
        End Try
    End Function
    ''' <summary>
    ''' Returns the number of affected rows. Any error returns 0, the same as a statement that
    ''' changed nothing.
    ''' </summary>
    Public Function pmsRunQuery(ByVal Query As String, Optional ByVal ConnectionString As String = "") As Integer
        If ConnectionString = "" Then ConnectionString = MailModule.ConnectionString
        Dim no_ As Integer = 0
        Try

            Using cmd As New OleDbCommand
                Using conn As New OleDbConnection(ConnectionString)
                    conn.Open()
                    cmd.CommandText = Query
                    cmd.Connection = conn
                    no_ = cmd.ExecuteNonQuery()
                End Using
            End Using
            Return no_
        Catch ex As Exception
            Return no_
        End Try
    End Function

    ''' <summary>
    ''' Sends the zip file in the application folder over SMTP on port 587 with SSL enabled, and
    ''' returns a status text instead of throwing.
    ''' </summary>
    Public Function SendMailAtt() As String
        Dim mailName As String = ""
        Dim password As String = ""

        SendMailAtt = ""
        Try
            Dim toMailCollection As String = ""
            Dim arr() As String = Split(toMailCollection, "#")
            Dim Msg As New System.Net.Mail.MailMessage(mailName, password)
            With Msg
                .Subject = "no subject"
                .Body = "no maater"
                .Attachments.Add(New System.Net.Mail.Attachment(Application.StartupPath & "\vvvvvv.zip"))
            End With


            Msg.Priority = Mail.MailPriority.Normal

            Dim smtp As New System.Net.Mail.SmtpClient

            smtp.Credentials = New System.Net.NetworkCredential(mailName, password)

            smtp.Host = "smtp.gmail.com"

            smtp.Port = 587

            smtp.EnableSsl = True

            smtp.Send(Msg)


            Return "Mail sent!"
        Catch
            Return "Email send failure!"
        End Try
    End Function
    ''' <summary>
    ''' A null or blank license number returns "" without any network call.
    ''' </summary>
    Public Function dmGetLicenseWiseConnectionString(ByVal licNo As String) As String
        If licNo Is Nothing OrElse licNo.Trim = "" Then
            Return ""
        End If
        Dim service As New pmsservice.pmsWebService()
        ' The first service returns the base address of the server that owns this license.
        Dim uRL As String = service.asReturnValues(licNo, 1, 3)
        If uRL Is Nothing OrElse uRL.Trim = "" Then
            Return ""
        Else
            ' TrimEnd removes any trailing slash, so "a/b/" and "a/b" both become
            ' "a/b/pmswebservice.asmx".
            Dim webServiceUrl As String = uRL.Trim().TrimEnd("/") + "/pmswebservice.asmx"
            Dim soapEnvelope As String = "<?xml version=""1.0"" encoding=""utf-8""?>" & _
                "<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">" & _
                "<soap:Body>" & _
                "<GetLicenseWiseConnectionString xmlns=""http://tempuri.org/"">" & _
                "<LicNo>" & SecurityElement.Escape(licNo) & "</LicNo>" & _
                  "</GetLicenseWiseConnectionString>" & _
                "</soap:Body>" & _
                "</soap:Envelope>"
            Dim request As HttpWebRequest = CType(WebRequest.Create(webServiceUrl), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "text/xml; charset=utf-8"
            ' The SOAPAction header must carry the operation name in quotes for the service to
            ' route the request.
            request.Headers.Add("SOAPAction", """http://tempuri.org/GetLicenseWiseConnectionString""")
            Dim data As Byte() = Encoding.UTF8.GetBytes(soapEnvelope)
            request.ContentLength = data.Length
            Using stream As Stream = request.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using
            Using response As HttpWebResponse = CType(request.GetResponse, HttpWebResponse)
                Using responseStream As Stream = response.GetResponseStream()
                    Dim xmlDoc As XmlDocument = New XmlDocument()
                    ' With no resolver, the parser fetches no external resources referenced by the
                    ' response.
                    xmlDoc.XmlResolver = Nothing
                    xmlDoc.Load(responseStream)
                    Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(xmlDoc.NameTable)
                    nsmgr.AddNamespace("soap", "http://schemas.xmlsoap.org/soap/envelope/")
                    nsmgr.AddNamespace("tmp", "http://tempuri.org/")
                    ' The result element is searched for anywhere in the document under its
                    ' namespace, and "" is returned if it is absent. Network errors and SOAP
                    ' faults are not caught here.
                    Dim node As XmlNode = xmlDoc.SelectSingleNode("//tmp:GetLicenseWiseConnectionStringResult", nsmgr)
                    If (node Is Nothing) Then
                        Return ""
                    Else
                        Return node.InnerText
                    End If
                End Using
            End Using
        End If


    End Function
 
End Module
