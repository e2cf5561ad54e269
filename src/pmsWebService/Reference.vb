Option Strict On
Option Explicit On


Namespace pmsWebService
    
    ''' <summary>
    ''' This is the request body for UploadFileOnServerjk. IsWrapped places the members inside an
    ''' element named WrapperName in WrapperNamespace. That name, the namespace, and each member's
    ''' name and Order must all match the service's contract. GeneratedCode marks these classes as
    ''' produced from the service reference, and updating the reference rewrites them.
    ''' DebuggerStepThrough makes the debugger step over their members, and EditorBrowsable Advanced
    ''' keeps the types out of default IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UploadFileOnServerjk", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UploadFileOnServerjkRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public FileInBinary As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)> _
        Public FileName As String
        
        '''<remarks/>
        Public Sub New()
            ' The parameterless form lets callers build the message and set the public fields one
            ' at a time.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal FileInBinary As Byte(), ByVal FileName As String)
            ' Here the bytes come first (Order 0) and the name second. The partial-upload requests
            ' below use the reverse order, so bodies cannot be moved between operations.
            MyBase.New
            ' The array reference is stored, not copied, so changing its contents before the call
            ' goes out changes what is sent. The base64Binary element sends the bytes as text
            ' about a third larger: 3000 bytes become 4000 characters.
            Me.FileInBinary = FileInBinary
            Me.FileName = FileName
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadPartialFileOnServer", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadPartialFileOnServerRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public asFileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public buffer As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public Offset As Long
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)> _
        Public asRegNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileName As String, ByVal buffer As Byte(), ByVal Offset As Long, ByVal asRegNo As String)
            ' This is the asUploadPartialFileOnServer request: name, buffer, Offset and asRegNo,
            ' in that order. Offset is a Long, so values beyond the Int32 range pass unchanged.
            ' Nothing here relates Offset to the buffer's length.
            MyBase.New
            Me.asFileName = asFileName
            Me.buffer = buffer
            Me.Offset = Offset
            Me.asRegNo = asRegNo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadEcommerceFileOnServer", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadEcommerceFileOnServerRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public asFileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public buffer As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public Offset As Long
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)> _
        Public asRegNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileName As String, ByVal buffer As Byte(), ByVal Offset As Long, ByVal asRegNo As String)
            ' asUploadEcommerceFileOnServer has the same four members in the same order as the
            ' partial upload. Only the wrapper name tells the two operations apart.
            MyBase.New
            Me.asFileName = asFileName
            Me.buffer = buffer
            Me.Offset = Offset
            Me.asRegNo = asRegNo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadEcommerceProductImagesOnServer_230621", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadEcommerceProductImagesOnServer_230621Request
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public asFileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public buffer As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public Offset As Long
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)> _
        Public asRegNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileName As String, ByVal buffer As Byte(), ByVal Offset As Long, ByVal asRegNo As String)
            ' The wrapper name, with its _230621 suffix, is a different operation from
            ' asUploadEcommerceProductImagesOnServer below, even though the bodies match. The
            ' suffix must be kept exactly as written.
            MyBase.New
            Me.asFileName = asFileName
            Me.buffer = buffer
            Me.Offset = Offset
            Me.asRegNo = asRegNo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadEcommerceProductImagesOnServer", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadEcommerceProductImagesOnServerRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public asFileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public buffer As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public Offset As Long
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)> _
        Public asRegNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileName As String, ByVal buffer As Byte(), ByVal Offset As Long, ByVal asRegNo As String)
            ' This has the same members as the suffixed image request above. Which operation runs
            ' depends only on the wrapper name.
            MyBase.New
            Me.asFileName = asFileName
            Me.buffer = buffer
            Me.Offset = Offset
            Me.asRegNo = asRegNo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadFileOnServer", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadFileOnServerRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public asFileInBinaryFormat As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)> _
        Public asFileName As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileInBinaryFormat As Byte(), ByVal asFileName As String)
            ' asUploadFileOnServer sends the bytes and then the name, as UploadFileOnServerjk
            ' does. Its element names are the as-prefixed ones, so the two bodies are not
            ' interchangeable.
            MyBase.New
            Me.asFileInBinaryFormat = asFileInBinaryFormat
            Me.asFileName = asFileName
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadFileOnPMSCLOUD", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadFileOnPMSCLOUDRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public asFileInBinaryFormat As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)> _
        Public asFileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public asRegNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileInBinaryFormat As Byte(), ByVal asFileName As String, ByVal asRegNo As String)
            ' asUploadFileOnPMSCLOUD adds asRegNo as a third member after the name, and it has no
            ' Offset. The whole file travels in a single message.
            MyBase.New
            Me.asFileInBinaryFormat = asFileInBinaryFormat
            Me.asFileName = asFileName
            Me.asRegNo = asRegNo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadBillsOnCloud", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadBillsOnCloudRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public asFileNameToUpload As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public buffer As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public Offset As Long
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileNameToUpload As String, ByVal buffer As Byte(), ByVal Offset As Long)
            ' asUploadBillsOnCloud carries no asRegNo, and its name element is asFileNameToUpload
            ' rather than asFileName. Callers reusing code from the other partial uploads must set
            ' this field instead.
            MyBase.New
            Me.asFileNameToUpload = asFileNameToUpload
            Me.buffer = buffer
            Me.Offset = Offset
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadPartialFileOnPMSCLOUD", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadPartialFileOnPMSCLOUDRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public asFileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public buffer As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public Offset As Long
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)> _
        Public asRegNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asFileName As String, ByVal buffer As Byte(), ByVal Offset As Long, ByVal asRegNo As String)
            ' asUploadPartialFileOnPMSCLOUD has the same shape as asUploadPartialFileOnServer but
            ' is sent under its own wrapper, so the two go to different operations.
            MyBase.New
            Me.asFileName = asFileName
            Me.buffer = buffer
            Me.Offset = Offset
            Me.asRegNo = asRegNo
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmUploadXMLFileToWeb", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmUploadXMLFileToWebRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)> _
        Public fileName As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public fileByte As Byte()
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)> _
        Public licNo As String
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal fileName As String, ByVal fileByte As Byte(), ByVal licNo As String)
            ' dmUploadXMLFileToWeb uses the element names fileName, fileByte and licNo, in that
            ' order. XML element names are case-sensitive, so these cannot be mixed with the
            ' as-prefixed names used elsewhere.
            MyBase.New
            Me.fileName = fileName
            Me.fileByte = fileByte
            Me.licNo = licNo
        End Sub
    End Class
End Namespace
