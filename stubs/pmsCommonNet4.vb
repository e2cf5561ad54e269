' Stand-in for the vendor's library pmsCommonNet4 (not available here): only the member the
' program calls. Built only off Windows (see src/lannoNo.vbproj and README.md).
Imports System.Xml

Namespace Global.pmsCommonNet4

    Public Class xmlUtility

        ''' <summary>
        ''' Writes one SMS or mail request as an XML file in &lt;folder&gt;\SMSMAIL, where the
        ''' suite's sender picks it up; answers the file's path.
        ''' </summary>
        Public Function asCreateSMSMailXMLFile(ByVal folder As String, ByVal requestType As String, ByVal mobileNo As String, ByVal message As String,
                                               ByVal emailId As String, ByVal subject As String, ByVal attachment As String, ByVal senderName As String) As String
            Dim outbox As String = IO.Path.Combine(folder, "SMSMAIL")
            IO.Directory.CreateDirectory(outbox)
            Dim file As String = IO.Path.Combine(outbox, requestType & "_" & DateTime.Now.ToString("yyyyMMddHHmmssfff") & "_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xml")
            Using writer As XmlWriter = XmlWriter.Create(file, New XmlWriterSettings() With {.Indent = True})
                writer.WriteStartElement("SMSMAIL")
                writer.WriteElementString("TYPE", requestType)
                writer.WriteElementString("MOBILENO", mobileNo)
                writer.WriteElementString("MESSAGE", message)
                writer.WriteElementString("EMAILID", emailId)
                writer.WriteElementString("SUBJECT", subject)
                writer.WriteElementString("ATTACHMENT", attachment)
                writer.WriteElementString("SENDERNAME", senderName)
                writer.WriteEndElement()
            End Using
            Return file
        End Function

    End Class

End Namespace
