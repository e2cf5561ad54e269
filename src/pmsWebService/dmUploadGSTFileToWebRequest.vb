' Request message for a WCF file-upload call, serialized as a wrapped SOAP body element named
' dmUploadGSTFileToWeb that carries fileName, the file's bytes and licNo.
Namespace pmsWebService
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmUploadGSTFileToWeb", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmUploadGSTFileToWebRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public fileName As String
        
        ''' <summary>
        ''' Order fixes each element's position in the body, so fileByte sits between fileName and
        ''' licNo; XmlSerializer writes the bytes as base64 text.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public fileByte() As Byte
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public licNo As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the arguments without checks, so Nothing passes straight through; the array
        ''' reference is shared with the caller, not copied.
        ''' </summary>
        Public Sub New(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String)
            MyBase.New
            Me.fileName = fileName
            Me.fileByte = fileByte
            Me.licNo = licNo
        End Sub
    End Class
    
End Namespace
