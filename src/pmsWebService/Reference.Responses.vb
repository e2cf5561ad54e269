Option Strict On
Option Explicit On


Namespace pmsWebService
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UploadFileOnServerjkResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UploadFileOnServerjkResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public UploadFileOnServerjkResult As String
        
        '''<remarks/>
        Public Sub New()
            ' The parameterless form leaves UploadFileOnServerjkResult as Nothing; the base call
            ' only runs Object's constructor, so code that builds this response by hand must set
            ' the field afterwards.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal UploadFileOnServerjkResult As String)
            ' Takes the result string for the single body member, which MessageBodyMember places
            ' at Order 0 inside the wrapper element named in MessageContract.
            MyBase.New
            ' The parameter has the same name as the field, so Me. is required to reach the field;
            ' without it the parameter would be assigned to itself and the field would stay
            ' Nothing.
            Me.UploadFileOnServerjkResult = UploadFileOnServerjkResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadBillsOnCloudResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadBillsOnCloudResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadBillsOnCloudResult As String
        
        '''<remarks/>
        Public Sub New()
            ' Leaves asUploadBillsOnCloudResult as Nothing, which is what a reader of the public
            ' field sees until it is assigned.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadBillsOnCloudResult As String)
            ' Sets the only body member in one step; IsWrapped True puts it inside an element
            ' named asUploadBillsOnCloudResponse.
            MyBase.New
            ' Me. picks the field over the same-named parameter.
            Me.asUploadBillsOnCloudResult = asUploadBillsOnCloudResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadEcommerceFileOnServerResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadEcommerceFileOnServerResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadEcommerceFileOnServerResult As String
        
        '''<remarks/>
        Public Sub New()
            ' No body value is set here; asUploadEcommerceFileOnServerResult starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadEcommerceFileOnServerResult As String)
            ' Fills the one public field from its argument; the class keeps no other state.
            MyBase.New
            ' Me. is needed because the parameter shares the field's name.
            Me.asUploadEcommerceFileOnServerResult = asUploadEcommerceFileOnServerResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadEcommerceProductImagesOnServerResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadEcommerceProductImagesOnServerResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadEcommerceProductImagesOnServerResult As String
        
        '''<remarks/>
        Public Sub New()
            ' Creates the response with asUploadEcommerceProductImagesOnServerResult as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadEcommerceProductImagesOnServerResult As String)
            ' The single string becomes the body member at Order 0, the only position this message
            ' contract defines.
            MyBase.New
            ' Writes the field; without Me. the assignment would only touch the parameter.
            Me.asUploadEcommerceProductImagesOnServerResult = asUploadEcommerceProductImagesOnServerResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadEcommerceProductImagesOnServer_230621Response", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadEcommerceProductImagesOnServer_230621Response
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadEcommerceProductImagesOnServer_230621Result As String
        
        '''<remarks/>
        Public Sub New()
            ' Same shape as the response above it; only the wrapper name and field name differ,
            ' and the field starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadEcommerceProductImagesOnServer_230621Result As String)
            ' Takes the result text for the only body member of this wrapper.
            MyBase.New
            ' Field and parameter share a name, so Me. selects the field.
            Me.asUploadEcommerceProductImagesOnServer_230621Result = asUploadEcommerceProductImagesOnServer_230621Result
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadFileOnPMSCLOUDResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadFileOnPMSCLOUDResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadFileOnPMSCLOUDResult As String
        
        '''<remarks/>
        Public Sub New()
            ' The result field asUploadFileOnPMSCLOUDResult stays Nothing until set.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadFileOnPMSCLOUDResult As String)
            ' Builds the response with its one string already in place.
            MyBase.New
            ' Copies the argument reference into the public field.
            Me.asUploadFileOnPMSCLOUDResult = asUploadFileOnPMSCLOUDResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadFileOnServerResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadFileOnServerResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadFileOnServerResult As String
        
        '''<remarks/>
        Public Sub New()
            ' Leaves asUploadFileOnServerResult as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadFileOnServerResult As String)
            ' One string, one body member at Order 0, wrapped in asUploadFileOnServerResponse.
            MyBase.New
            ' Me. distinguishes the field from the parameter of the same name.
            Me.asUploadFileOnServerResult = asUploadFileOnServerResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadPartialFileOnPMSCLOUDResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadPartialFileOnPMSCLOUDResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadPartialFileOnPMSCLOUDResult As String
        
        '''<remarks/>
        Public Sub New()
            ' asUploadPartialFileOnPMSCLOUDResult starts as Nothing with this form.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadPartialFileOnPMSCLOUDResult As String)
            ' Sets the only body value of this response at construction.
            MyBase.New
            ' Assigns the field; the parameter name hides it without Me.
            Me.asUploadPartialFileOnPMSCLOUDResult = asUploadPartialFileOnPMSCLOUDResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="asUploadPartialFileOnServerResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class asUploadPartialFileOnServerResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public asUploadPartialFileOnServerResult As String
        
        '''<remarks/>
        Public Sub New()
            ' The public field begins as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal asUploadPartialFileOnServerResult As String)
            ' Takes the one string this response carries.
            MyBase.New
            ' Me. is what makes this write reach the field.
            Me.asUploadPartialFileOnServerResult = asUploadPartialFileOnServerResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmAutoDownloadXmlFileToWnd", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmAutoDownloadXmlFileToWndRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public licno As String
        
        '''<remarks/>
        Public Sub New()
            ' A request built this way has licno as Nothing; the wrapper element here is named
            ' dmAutoDownloadXmlFileToWnd, without the Request suffix the class name has.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal licno As String)
            ' Takes the licno value that becomes the single body member of the request.
            MyBase.New
            ' Stores licno in the public field, reached through Me. because the parameter has the
            ' same name.
            Me.licno = licno
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmAutoDownloadXmlFileToWndResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmAutoDownloadXmlFileToWndResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public dmAutoDownloadXmlFileToWndResult As Byte()
        
        '''<remarks/>
        Public Sub New()
            ' The byte array field starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dmAutoDownloadXmlFileToWndResult As Byte())
            ' Takes the byte array by reference; the array is not copied, so later changes to it
            ' by the caller show in the field.
            MyBase.New
            ' The field's XmlElement attribute marks it as base64Binary, so in XmlSerializer
            ' output these bytes appear as base64 text rather than as separate elements.
            Me.dmAutoDownloadXmlFileToWndResult = dmAutoDownloadXmlFileToWndResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmAutoDownloadXmlFileToWnd_Money", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmAutoDownloadXmlFileToWnd_MoneyRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public licno As String
        
        '''<remarks/>
        Public Sub New()
            ' licno stays Nothing until set; the wrapper element is
            ' dmAutoDownloadXmlFileToWnd_Money.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal licno As String)
            ' Builds the request with its single licno value.
            MyBase.New
            ' Me. chooses the field over the parameter named licno.
            Me.licno = licno
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmAutoDownloadXmlFileToWnd_MoneyResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmAutoDownloadXmlFileToWnd_MoneyResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public dmAutoDownloadXmlFileToWnd_MoneyResult As Byte()
        
        '''<remarks/>
        Public Sub New()
            ' dmAutoDownloadXmlFileToWnd_MoneyResult starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dmAutoDownloadXmlFileToWnd_MoneyResult As Byte())
            ' Keeps a reference to the caller's byte array rather than a copy.
            MyBase.New
            ' The base64Binary data type on the field decides how these bytes are written when
            ' XmlSerializer handles the message.
            Me.dmAutoDownloadXmlFileToWnd_MoneyResult = dmAutoDownloadXmlFileToWnd_MoneyResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmDownloadBillSettingPmsw", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmDownloadBillSettingPmswRequest
        
        '''<remarks/>
        Public Sub New()
            ' This request declares no body members, so the only constructor produces a message
            ' with just the empty dmDownloadBillSettingPmsw wrapper element.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmDownloadBillSettingPmswResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmDownloadBillSettingPmswResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public dmDownloadBillSettingPmswResult As Byte()
        
        '''<remarks/>
        Public Sub New()
            ' The byte array result starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dmDownloadBillSettingPmswResult As Byte())
            ' Stores the caller's byte array reference in the single body member.
            MyBase.New
            ' Me. is required since the parameter and the field share a name; the field is
            ' serialized as base64Binary.
            Me.dmDownloadBillSettingPmswResult = dmDownloadBillSettingPmswResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmUploadGSTFileToWebResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmUploadGSTFileToWebResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public dmUploadGSTFileToWebResult As String
        
        '''<remarks/>
        Public Sub New()
            ' dmUploadGSTFileToWebResult starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dmUploadGSTFileToWebResult As String)
            ' Sets the one string this response carries at Order 0.
            MyBase.New
            ' Writes the field through Me., which the same-named parameter would otherwise hide.
            Me.dmUploadGSTFileToWebResult = dmUploadGSTFileToWebResult
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="dmUploadXMLFileToWebResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class dmUploadXMLFileToWebResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public dmUploadXMLFileToWebResult As String
        
        '''<remarks/>
        Public Sub New()
            ' dmUploadXMLFileToWebResult starts as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dmUploadXMLFileToWebResult As String)
            ' Builds the response with its only body value in place.
            MyBase.New
            ' Me. makes this assignment reach the field rather than the parameter.
            Me.dmUploadXMLFileToWebResult = dmUploadXMLFileToWebResult
        End Sub
    End Class
    
End Namespace
