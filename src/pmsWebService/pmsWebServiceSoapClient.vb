Imports System.Web.Services
Imports System.Xml.Serialization

Namespace pmsWebService
    
    ''' <summary>
    ''' Works as the client-side proxy for a SOAP service described by the pmsWebServiceSoap
    ''' contract, so each operation here becomes a blocking network round trip. Most operation
    ''' methods hand their arguments unchanged to MyBase.Channel, the channel that ClientBase
    ''' builds, and pass the reply straight back, whether it is a string, number, array, Object,
    ''' DataTable or DataSet. Some operations use request and response message types. For these, an
    ''' Advanced-hidden method implements the interface member with those types, and a plainer
    ''' overload fills a request object, calls through the interface and returns the single result
    ''' field. Every call uses the one channel owned by the base class, which is created on first
    ''' use; the endpoint, binding and address are fixed by whichever constructor runs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class pmsWebServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of lannoNo.pmsWebService.pmsWebServiceSoap)
        Implements lannoNo.pmsWebService.pmsWebServiceSoap
        
        ''' <summary>
        ''' Uses the one client endpoint in the application configuration whose contract matches
        ''' pmsWebServiceSoap. Construction throws InvalidOperationException if no such endpoint
        ''' exists, or if several match and none is named. Close each instance when finished, or
        ''' Abort it if it is faulted, so the underlying connection is released.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a client endpoint from configuration by its name attribute, so an application can
        ''' keep several entries (say, one for testing and one for live use) and choose between them
        ''' here. A name that matches no configured endpoint makes construction fail.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named configuration entry but replaces its
        ''' address. ClientBase turns the remoteAddress string into an EndpointAddress, so a
        ''' malformed URI throws here rather than at the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Does the same address override as the string form, but takes a ready EndpointAddress,
        ''' which can also carry identity or headers that a bare string cannot express.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from code and reads no configuration. Timeouts and message
        ''' size limits are therefore whatever the given Binding carries; on a BasicHttpBinding the
        ''' default limit on received messages is 65,536 bytes, which large DataTable or byte-array
        ''' replies can exceed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Sends both strings as they are and returns the service's string reply. The proxy adds no
        ''' checks, so how a Nothing Filename or text1 is treated is up to the service, and any
        ''' failure reaches the caller as an exception thrown by the channel.
        ''' </summary>
        Public Function mpWriteToTextFile(ByVal Filename As String, ByVal text1 As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpWriteToTextFile
            Return MyBase.Channel.mpWriteToTextFile(Filename, text1)
        End Function
        
        ''' <summary>
        ''' Together with the next three methods, sends the same five contact fields and differs
        ''' only in the leading key: mobile here, then emailid, licno, and finally mobile plus
        ''' emailid. Every argument is a String, so arguments passed in the wrong order still
        ''' compile and only go wrong on the server.
        ''' </summary>
        Public Function mpUpdateExtraInfoMob(ByVal mobile As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUpdateExtraInfoMob
            Return MyBase.Channel.mpUpdateExtraInfoMob(mobile, othmobile, othemail, whatsappno, facebooklink, twitterlink)
        End Function
        
        ''' <summary>
        ''' Keys the update on emailid and sends the other five strings in the same order as the
        ''' mobile variant above, so callers can switch between the variants by changing only the
        ''' first argument.
        ''' </summary>
        Public Function mpUpdateExtraInfoEmail(ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUpdateExtraInfoEmail
            Return MyBase.Channel.mpUpdateExtraInfoEmail(emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink)
        End Function
        
        ''' <summary>
        ''' Keys the update on licno. Apart from that key it has exactly the signature of the mobile
        ''' and email variants, so the method name alone decides which record lookup the service
        ''' applies.
        ''' </summary>
        Public Function mpUpdateExtraInfoLic(ByVal licno As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUpdateExtraInfoLic
            Return MyBase.Channel.mpUpdateExtraInfoLic(licno, othmobile, othemail, whatsappno, facebooklink, twitterlink)
        End Function
        
        ''' <summary>
        ''' Takes both mobile and emailid as keys ahead of the shared five fields, making seven
        ''' strings in all. Passing mobile and emailid in swapped order still compiles, since both
        ''' are String.
        ''' </summary>
        Public Function mpUpdateExtraInfoMobEmail(ByVal mobile As String, ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUpdateExtraInfoMobEmail
            Return MyBase.Channel.mpUpdateExtraInfoMobEmail(mobile, emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink)
        End Function
        
        ''' <summary>
        ''' Sends recipient, subject and body text. The proxy does not check the address format, so
        ''' a malformed email only shows up in whatever the service returns or throws.
        ''' </summary>
        Public Function SendMail(ByVal email As String, ByVal Subject As String, ByVal Matter As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendMail
            Return MyBase.Channel.SendMail(email, Subject, Matter)
        End Function
        
        ''' <summary>
        ''' Sends one mobile number and the message text and returns the service's string reply. No
        ''' length limit on smstext is enforced on this side.
        ''' </summary>
        Public Function mpSendSMS(ByVal mobile As String, ByVal smstext As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpSendSMS
            Return MyBase.Channel.mpSendSMS(mobile, smstext)
        End Function
        
        ''' <summary>
        ''' Adds an Integer sendadmin flag and an adminmobpath string to the basic SMS call. The
        ''' proxy passes sendadmin exactly as given, so any value other than the ones the service
        ''' recognises is still transmitted.
        ''' </summary>
        Public Function mpSendSMSAll(ByVal mobile As String, ByVal smstext As String, ByVal sendadmin As Integer, ByVal adminmobpath As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpSendSMSAll
            Return MyBase.Channel.mpSendSMSAll(mobile, smstext, sendadmin, adminmobpath)
        End Function
        
        ''' <summary>
        ''' Has the same two-string signature as mpOpActiveStatus below. Calling the wrong one
        ''' compiles cleanly and only differs in which operation the service runs.
        ''' </summary>
        Public Function mpOpActiveAndOtpStatus(ByVal username As String, ByVal constr As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpOpActiveAndOtpStatus
            Return MyBase.Channel.mpOpActiveAndOtpStatus(username, constr)
        End Function
        
        ''' <summary>
        ''' Sends username and constr unchanged and returns the service's string. Compare with
        ''' mpOpActiveAndOtpStatus above, which takes identical arguments.
        ''' </summary>
        Public Function mpOpActiveStatus(ByVal username As String, ByVal constr As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpOpActiveStatus
            Return MyBase.Channel.mpOpActiveStatus(username, constr)
        End Function
        
        ''' <summary>
        ''' Sends the SelectQuery text unchanged and returns a DataTable rebuilt from the reply XML.
        ''' The table is a local object, so editing its rows changes nothing on the server.
        ''' </summary>
        Public Function JK_pmsGetInformation(ByVal SelectQuery As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_pmsGetInformation
            Return MyBase.Channel.JK_pmsGetInformation(SelectQuery)
        End Function
        
        ''' <summary>
        ''' Shares its three-string signature (msg, confmsg, custmobile) with
        ''' SendSMSAdminRegistration below. Only the operation name tells the service which path to
        ''' take.
        ''' </summary>
        Public Function SendSMSAdmin(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendSMSAdmin
            Return MyBase.Channel.SendSMSAdmin(msg, confmsg, custmobile)
        End Function
        
        ''' <summary>
        ''' Takes the same three strings in the same order as SendSMSAdmin and returns the service's
        ''' string reply.
        ''' </summary>
        Public Function SendSMSAdminRegistration(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendSMSAdminRegistration
            Return MyBase.Channel.SendSMSAdminRegistration(msg, confmsg, custmobile)
        End Function
        
        ''' <summary>
        ''' Expects the admin subject and matter first, then the client address, subject and matter,
        ''' five strings in all. Because the types match, a misordered call is accepted by the
        ''' compiler.
        ''' </summary>
        Public Function SendMailAdminRegistration(ByVal adminsubject As String, ByVal adminmatter As String, ByVal clientemail As String, ByVal clientsub As String, ByVal clientmatter As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendMailAdminRegistration
            Return MyBase.Channel.SendMailAdminRegistration(adminsubject, adminmatter, clientemail, clientsub, clientmatter)
        End Function
        
        ''' <summary>
        ''' Sends attachment names as a String array. Nothing and a zero-length array are different
        ''' values to the serializer, so pass an empty array when there are no attachments if the
        ''' service must see an element.
        ''' </summary>
        Public Function SendMailWithMultiAttachmentjk(ByVal email As String, ByVal Subject As String, ByVal Matter As String, ByVal AttFName() As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendMailWithMultiAttachmentjk
            Return MyBase.Channel.SendMailWithMultiAttachmentjk(email, Subject, Matter, AttFName)
        End Function
        
        ''' <summary>
        ''' Implements the contract member using its request and response message types and is
        ''' hidden from IntelliSense by the Advanced attribute. The plainer overload below reaches
        ''' it through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UploadFileOnServerjk(ByVal request As lannoNo.pmsWebService.UploadFileOnServerjkRequest) As lannoNo.pmsWebService.UploadFileOnServerjkResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.UploadFileOnServerjk
            Return MyBase.Channel.UploadFileOnServerjk(request)
        End Function
        
        ''' <summary>
        ''' Packs the whole file into one request, so the file travels as a single SOAP message
        ''' encoded in base64, which grows it by about a third: 3,000 bytes become 4,000 characters.
        ''' Files that push the message past the service's size limit are refused; the Offset-based
        ''' upload methods further down send pieces instead.
        ''' </summary>
        Public Function UploadFileOnServerjk(ByVal FileInBinary() As Byte, ByVal FileName As String) As String
            Dim inValue As lannoNo.pmsWebService.UploadFileOnServerjkRequest = New lannoNo.pmsWebService.UploadFileOnServerjkRequest
            inValue.FileInBinary = FileInBinary
            inValue.FileName = FileName
            ' Calling through the interface dispatches to the member that implements
            ' UploadFileOnServerjk, here the request overload above, so every upload takes that
            ' single send path.
            Dim retVal As lannoNo.pmsWebService.UploadFileOnServerjkResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).UploadFileOnServerjk(inValue)
            ' Returns only the result field of the response. If the reply lacked that element, the
            ' field is Nothing and the caller receives Nothing rather than an exception.
            Return retVal.UploadFileOnServerjkResult
        End Function
        
        ''' <summary>
        ''' Sends the list of file names to delete in one call. The proxy neither removes duplicates
        ''' nor checks for empty entries.
        ''' </summary>
        Public Function DeleteFileOnServerjk(ByVal AttFName() As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.DeleteFileOnServerjk
            Return MyBase.Channel.DeleteFileOnServerjk(AttFName)
        End Function
        
        ''' <summary>
        ''' Returns a String array built from the reply. Test it for Nothing and check its Length
        ''' before indexing, because the proxy does not guarantee any number of elements.
        ''' </summary>
        Public Function mailCredentialjk(ByVal CredentialFileName As String) As String() Implements lannoNo.pmsWebService.pmsWebServiceSoap.mailCredentialjk
            Return MyBase.Channel.mailCredentialjk(CredentialFileName)
        End Function
        
        ''' <summary>
        ''' Sends ptype and returns the reply as a new DataTable. Each call is a fresh round trip
        ''' and no results are cached here.
        ''' </summary>
        Public Function Get_Productjk(ByVal ptype As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.Get_Productjk
            Return MyBase.Channel.Get_Productjk(ptype)
        End Function
        
        ''' <summary>
        ''' Carries CurDate as a String, so its format is whatever the caller builds and the proxy
        ''' does not parse or validate it. The Boolean CheckRegistrationValidity is sent as True or
        ''' False with no default.
        ''' </summary>
        Public Function ValidateSmsActivationService(ByVal PartyReg As String, ByVal CurDate As String, ByVal CheckRegistrationValidity As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.ValidateSmsActivationService
            Return MyBase.Channel.ValidateSmsActivationService(PartyReg, CurDate, CheckRegistrationValidity)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. Written without parentheses the call looks like a property, but
        ''' every use still makes a full network round trip.
        ''' </summary>
        Public Function AutoUpdaterCredentialjk() As String() Implements lannoNo.pmsWebService.pmsWebServiceSoap.AutoUpdaterCredentialjk
            Return MyBase.Channel.AutoUpdaterCredentialjk
        End Function
        
        ''' <summary>
        ''' Sends ten strings, including the SMTP port and SSL setting as text; for example, a port
        ''' of 587 must be passed as "587". The order is fixed by position and every argument shares
        ''' the same type, so a swapped server and port still compile.
        ''' </summary>
        Public Function SendMailForSMSUtl(ByVal rEmailFrom As String, ByVal rEmailTo As String, ByVal rSubject As String, ByVal rMatter As String, ByVal rFooter As String, ByVal rAttFilename As String, ByVal rPassword As String, ByVal rSMTPPOrt As String, ByVal rSMTPServer As String, ByVal rSSL As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendMailForSMSUtl
            Return MyBase.Channel.SendMailForSMSUtl(rEmailFrom, rEmailTo, rSubject, rMatter, rFooter, rAttFilename, rPassword, rSMTPPOrt, rSMTPServer, rSSL)
        End Function
        
        ''' <summary>
        ''' Sends the file name and the registration number and returns the service's string reply.
        ''' Whether the file existed is reported only in that reply, not checked here.
        ''' </summary>
        Public Function jkRemoveFileOnPMSCloud(ByVal rFileName As String, ByVal rRegNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.jkRemoveFileOnPMSCloud
            Return MyBase.Channel.jkRemoveFileOnPMSCloud(rFileName, rRegNo)
        End Function
        
        ''' <summary>
        ''' Takes no parameters and returns a single string. Any structure inside that string is
        ''' left for the caller to split up.
        ''' </summary>
        Public Function pmsReturnDesktopMailCredential() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.pmsReturnDesktopMailCredential
            Return MyBase.Channel.pmsReturnDesktopMailCredential
        End Function
        
        ''' <summary>
        ''' Implements the partial-upload contract member with its request and response message
        ''' types. It is hidden from IntelliSense, and the four-argument overload below calls it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadPartialFileOnServer(ByVal request As lannoNo.pmsWebService.asUploadPartialFileOnServerRequest) As lannoNo.pmsWebService.asUploadPartialFileOnServerResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadPartialFileOnServer
            Return MyBase.Channel.asUploadPartialFileOnServer(request)
        End Function
        
        ''' <summary>
        ''' Sends one buffer together with its Offset, typed Long so values above 2,147,483,647 fit.
        ''' The proxy does not check Offset against the buffer length or earlier calls, so
        ''' sequencing the pieces is up to the caller.
        ''' </summary>
        Public Function asUploadPartialFileOnServer(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadPartialFileOnServerRequest = New lannoNo.pmsWebService.asUploadPartialFileOnServerRequest
            inValue.asFileName = asFileName
            inValue.buffer = buffer
            inValue.Offset = Offset
            inValue.asRegNo = asRegNo
            ' Going through the interface routes the filled request to the Implements member
            ' above; the response object then supplies only its result string.
            Dim retVal As lannoNo.pmsWebService.asUploadPartialFileOnServerResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadPartialFileOnServer(inValue)
            Return retVal.asUploadPartialFileOnServerResult
        End Function
        
        ''' <summary>
        ''' CurrentDatejk is ByRef, so after the call the caller's variable holds whatever value the
        ''' channel writes back for that parameter, not necessarily the value that was passed in.
        ''' </summary>
        Public Function JK_WSCheckpmsdriveServices(ByVal PartyRegjk As String, ByRef CurrentDatejk As String, ByVal asCheckRegistrationValidity As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_WSCheckpmsdriveServices
            Return MyBase.Channel.JK_WSCheckpmsdriveServices(PartyRegjk, CurrentDatejk, asCheckRegistrationValidity)
        End Function
        
        ''' <summary>
        ''' Sends the registration and the new password as plain String arguments and returns the
        ''' service's reply. The proxy performs no hashing or other transformation.
        ''' </summary>
        Public Function JK_WSChangepmsdrivePwd(ByVal asPartyReg As String, ByVal Pwd As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_WSChangepmsdrivePwd
            Return MyBase.Channel.JK_WSChangepmsdrivePwd(asPartyReg, Pwd)
        End Function
        
        ''' <summary>
        ''' The Integer pVal is sent unchanged beside the registration and password. Its allowed
        ''' values are decided only by the service.
        ''' </summary>
        Public Function JK_WSPasswordProtectionUpdate(ByVal asPartyReg As String, ByVal pVal As Integer, ByVal pwd As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_WSPasswordProtectionUpdate
            Return MyBase.Channel.JK_WSPasswordProtectionUpdate(asPartyReg, pVal, pwd)
        End Function
        
        ''' <summary>
        ''' Takes five Boolean recipient flags after subject and matter. Each flag is sent
        ''' independently, so all False is still transmitted, and what that means is up to the
        ''' service.
        ''' </summary>
        Public Function JK_SendCustomMail(ByVal Subject As String, ByVal Matter As String, ByVal MailtoGEN As Boolean, ByVal MailtoDEV As Boolean, ByVal MailtoSER As Boolean, ByVal MailtoADM As Boolean, ByVal MailtoAC As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_SendCustomMail
            Return MyBase.Channel.JK_SendCustomMail(Subject, Matter, MailtoGEN, MailtoDEV, MailtoSER, MailtoADM, MailtoAC)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one string per call. Cache it on the caller's side if
        ''' repeated round trips matter.
        ''' </summary>
        Public Function asReadBillOnCloudLocation() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReadBillOnCloudLocation
            Return MyBase.Channel.asReadBillOnCloudLocation
        End Function
        
        ''' <summary>
        ''' Sends one registration string and returns the service's string answer. Interpreting that
        ''' answer as active or inactive is left to the caller.
        ''' </summary>
        Public Function asCheckBillOnCloudActivation(ByVal asPartyReg As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asCheckBillOnCloudActivation
            Return MyBase.Channel.asCheckBillOnCloudActivation(asPartyReg)
        End Function
        
        ''' <summary>
        ''' Implements the e-commerce upload contract member with message types. It is hidden from
        ''' IntelliSense and called by the overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadEcommerceFileOnServer(ByVal request As lannoNo.pmsWebService.asUploadEcommerceFileOnServerRequest) As lannoNo.pmsWebService.asUploadEcommerceFileOnServerResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadEcommerceFileOnServer
            Return MyBase.Channel.asUploadEcommerceFileOnServer(request)
        End Function
        
        ''' <summary>
        ''' Has the same four-argument shape as asUploadPartialFileOnServer, with a name, buffer,
        ''' Long offset and registration, but targets a separate operation, so swapping one for the
        ''' other compiles and sends data to a different place.
        ''' </summary>
        Public Function asUploadEcommerceFileOnServer(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadEcommerceFileOnServerRequest = New lannoNo.pmsWebService.asUploadEcommerceFileOnServerRequest
            inValue.asFileName = asFileName
            inValue.buffer = buffer
            inValue.Offset = Offset
            inValue.asRegNo = asRegNo
            Dim retVal As lannoNo.pmsWebService.asUploadEcommerceFileOnServerResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadEcommerceFileOnServer(inValue)
            Return retVal.asUploadEcommerceFileOnServerResult
        End Function
        
        ''' <summary>
        ''' Sends eight strings, with field names and field values each packed into a single string.
        ''' The proxy does not check that the two lists line up, so any mismatch is found only by
        ''' the service.
        ''' </summary>
        Public Function asUpdateEcommerceData(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUpdateEcommerceData
            Return MyBase.Channel.asUpdateEcommerceData(RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno)
        End Function
        
        ''' <summary>
        ''' Returns the upload path as reported by the service on each call. Nothing is cached here.
        ''' </summary>
        Public Function asGetEcommDataUploadPath() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetEcommDataUploadPath
            Return MyBase.Channel.asGetEcommDataUploadPath
        End Function
        
        ''' <summary>
        ''' Implements the contract member for the suffixed image-upload operation using its own
        ''' request and response types, distinct from those of the unsuffixed one further down.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadEcommerceProductImagesOnServer_230621(ByVal request As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Request) As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Response Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadEcommerceProductImagesOnServer_230621
            Return MyBase.Channel.asUploadEcommerceProductImagesOnServer_230621(request)
        End Function
        
        ''' <summary>
        ''' Has exactly the signature of asUploadEcommerceProductImagesOnServer below. Only the
        ''' method name decides which service operation receives the image data.
        ''' </summary>
        Public Function asUploadEcommerceProductImagesOnServer_230621(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Request = New lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Request
            inValue.asFileName = asFileName
            inValue.buffer = buffer
            inValue.Offset = Offset
            inValue.asRegNo = asRegNo
            ' Routes through the interface to the Implements member above, then returns its result
            ' field; a missing result element gives Nothing.
            Dim retVal As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Response = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadEcommerceProductImagesOnServer_230621(inValue)
            Return retVal.asUploadEcommerceProductImagesOnServer_230621Result
        End Function
        
        ''' <summary>
        ''' Implements the unsuffixed image-upload contract member with message types. It is hidden
        ''' from IntelliSense in favour of the overload that follows.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadEcommerceProductImagesOnServer(ByVal request As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerRequest) As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadEcommerceProductImagesOnServer
            Return MyBase.Channel.asUploadEcommerceProductImagesOnServer(request)
        End Function
        
        ''' <summary>
        ''' Wraps name, buffer, Long offset and registration number into a request and returns the
        ''' reply's result string. The fields are copied one by one, so a newly added request field
        ''' would stay unset unless it is assigned here too.
        ''' </summary>
        Public Function asUploadEcommerceProductImagesOnServer(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerRequest = New lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerRequest
            inValue.asFileName = asFileName
            inValue.buffer = buffer
            inValue.Offset = Offset
            inValue.asRegNo = asRegNo
            Dim retVal As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadEcommerceProductImagesOnServer(inValue)
            Return retVal.asUploadEcommerceProductImagesOnServerResult
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns a new DataTable on each call. Rows edited locally are not
        ''' sent back.
        ''' </summary>
        Public Function asGetEcommTableList() As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetEcommTableList
            Return MyBase.Channel.asGetEcommTableList
        End Function
        
        ''' <summary>
        ''' Together with the next two methods, takes one Data string and returns a string. The
        ''' three share that signature, so only the chosen name sets which service operation handles
        ''' the data.
        ''' </summary>
        Public Function SafexPaymentFromOtherLoacation_DataWithTextOnly(ByVal Data As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SafexPaymentFromOtherLoacation_DataWithTextOnly
            Return MyBase.Channel.SafexPaymentFromOtherLoacation_DataWithTextOnly(Data)
        End Function
        
        ''' <summary>
        ''' Sends Data unchanged, like the other two Safex methods; its result string comes from a
        ''' separate service operation.
        ''' </summary>
        Public Function SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End(ByVal Data As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End
            Return MyBase.Channel.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End(Data)
        End Function
        
        ''' <summary>
        ''' Sends Data unchanged and returns the reply of its own operation. The proxy keeps no
        ''' state between this call and the other Safex variants.
        ''' </summary>
        Public Function SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear(ByVal Data As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear
            Return MyBase.Channel.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear(Data)
        End Function
        
        ''' <summary>
        ''' Sends only subject and body, with no recipient argument, so who receives the mail is
        ''' decided on the service side.
        ''' </summary>
        Public Function SendMailElection(ByVal Subject As String, ByVal BodyText As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendMailElection
            Return MyBase.Channel.SendMailElection(Subject, BodyText)
        End Function
        
        ''' <summary>
        ''' Passes Attachement as one string rather than an array, so any list of attachments has to
        ''' be encoded into that single value by the caller.
        ''' </summary>
        Public Function SendMailWithAtt_Centralized(ByVal Subject As String, ByVal BodyText As String, ByVal Attachement As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.SendMailWithAtt_Centralized
            Return MyBase.Channel.SendMailWithAtt_Centralized(Subject, BodyText, Attachement)
        End Function
        
        ''' <summary>
        ''' Returns a DataSet rather than a DataTable, so the reply may hold several tables; index
        ''' them by name or check Tables.Count first. FromDate and ToDate travel as strings in
        ''' whatever format the caller builds.
        ''' </summary>
        Public Function GetEcomOrder(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String) As System.Data.DataSet Implements lannoNo.pmsWebService.pmsWebServiceSoap.GetEcomOrder
            Return MyBase.Channel.GetEcomOrder(RegNo, FromDate, ToDate, Filter)
        End Function
        
        ''' <summary>
        ''' Sends registration, order id and operator name and returns the service's status string.
        ''' Calling it twice for the same order sends two separate requests.
        ''' </summary>
        Public Function UpdateDownloadStatusEcomOrder(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.UpdateDownloadStatusEcomOrder
            Return MyBase.Channel.UpdateDownloadStatusEcomOrder(RegNo, OrderID, OperatorName)
        End Function
        
        ''' <summary>
        ''' Sends registration and company name and returns a string result. Any comparison of the
        ''' name, case-sensitive or not, happens on the service.
        ''' </summary>
        Public Function CheckCompanyNameEcomOrder(ByVal RegNo As String, ByVal CompanyName As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.CheckCompanyNameEcomOrder
            Return MyBase.Channel.CheckCompanyNameEcomOrder(RegNo, CompanyName)
        End Function
        
        ''' <summary>
        ''' Sends one registration string and returns a name string. The proxy does no lookup of its
        ''' own.
        ''' </summary>
        Public Function asGetOrderDatabaseName(ByVal RegNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetOrderDatabaseName
            Return MyBase.Channel.asGetOrderDatabaseName(RegNo)
        End Function
        
        ''' <summary>
        ''' Returns a DataSet for the registration and date range. Like GetEcomOrder, the dates are
        ''' strings that the proxy does not parse.
        ''' </summary>
        Public Function GetOnlineReceipt(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String) As System.Data.DataSet Implements lannoNo.pmsWebService.pmsWebServiceSoap.GetOnlineReceipt
            Return MyBase.Channel.GetOnlineReceipt(RegNo, FromDate, ToDate)
        End Function
        
        ''' <summary>
        ''' Sends registration and Mno and returns the service's reply. The deletion takes place
        ''' only on the service.
        ''' </summary>
        Public Function DeletedDownloadedOnlineReceipt(ByVal RegNo As String, ByVal Mno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.DeletedDownloadedOnlineReceipt
            Return MyBase.Channel.DeletedDownloadedOnlineReceipt(RegNo, Mno)
        End Function
        
        ''' <summary>
        ''' Takes the same two strings as DeletedDownloadedOnlineReceipt, so choosing between them
        ''' rests on the method name alone.
        ''' </summary>
        Public Function UpdateMoneyWithDownloadStatus(ByVal RegNo As String, ByVal Mno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.UpdateMoneyWithDownloadStatus
            Return MyBase.Channel.UpdateMoneyWithDownloadStatus(RegNo, Mno)
        End Function
        
        ''' <summary>
        ''' Shares the one-string signature of the suffixed variant below. Each reaches a different
        ''' operation with the same RegNo.
        ''' </summary>
        Public Function asCheckAndCreateDatabaseForOrderApp(ByVal RegNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asCheckAndCreateDatabaseForOrderApp
            Return MyBase.Channel.asCheckAndCreateDatabaseForOrderApp(RegNo)
        End Function
        
        ''' <summary>
        ''' Sends RegNo to the suffixed operation and returns its string reply. It has no argument
        ''' beyond the unsuffixed version above.
        ''' </summary>
        Public Function asCheckAndCreateDatabaseForOrderApp_G060521(ByVal RegNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asCheckAndCreateDatabaseForOrderApp_G060521
            Return MyBase.Channel.asCheckAndCreateDatabaseForOrderApp_G060521(RegNo)
        End Function
        
        ''' <summary>
        ''' Sends a DataTable to the service. Serializing a DataTable throws if its TableName is
        ''' empty, so name the table before calling; the Integer reply is returned as-is.
        ''' </summary>
        Public Function asCompareAndCreateNewFieldsInTables(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String) As Integer Implements lannoNo.pmsWebService.pmsWebServiceSoap.asCompareAndCreateNewFieldsInTables
            Return MyBase.Channel.asCompareAndCreateNewFieldsInTables(dtTableList, dbName)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one string. Its layout is defined by the service, not
        ''' here.
        ''' </summary>
        Public Function GetNoReplyCredentials() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.GetNoReplyCredentials
            Return MyBase.Channel.GetNoReplyCredentials
        End Function
        
        ''' <summary>
        ''' Sends the license number and returns a string. The proxy does not cache it, so repeated
        ''' calls each cost a round trip.
        ''' </summary>
        Public Function GetLicenseWiseConnectionString(ByVal LicNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.GetLicenseWiseConnectionString
            Return MyBase.Channel.GetLicenseWiseConnectionString(LicNo)
        End Function
        
        ''' <summary>
        ''' As the lightest operation, a successful call shows that the endpoint address and binding
        ''' are both correct, without affecting any data.
        ''' </summary>
        Public Function HelloWorld() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.HelloWorld
            Return MyBase.Channel.HelloWorld
        End Function
        
        ''' <summary>
        ''' Sends one registration string and returns the count as a String, not a number. Parse it
        ''' before doing arithmetic.
        ''' </summary>
        Public Function asWSGetRemainingSMS(ByVal asPartyReg As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSGetRemainingSMS
            Return MyBase.Channel.asWSGetRemainingSMS(asPartyReg)
        End Function
        
        ''' <summary>
        ''' Together with the next three methods, takes an Integer service type, registration, date
        ''' string and Boolean in the same order. The four differ only in which operation runs, so
        ''' the method name picks the checking rules.
        ''' </summary>
        Public Function asWSCheckServices_G290515(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSCheckServices_G290515
            Return MyBase.Channel.asWSCheckServices_G290515(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity)
        End Function
        
        ''' <summary>
        ''' Sends the four arguments of the shared check signature unchanged and returns the
        ''' service's string.
        ''' </summary>
        Public Function asWSCheckServices(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSCheckServices
            Return MyBase.Channel.asWSCheckServices(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity)
        End Function
        
        ''' <summary>
        ''' Another check variant with the same four parameters. Callers moving between variants
        ''' need to change only the method name.
        ''' </summary>
        Public Function asWSCheckServices_G05042019(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSCheckServices_G05042019
            Return MyBase.Channel.asWSCheckServices_G05042019(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity)
        End Function
        
        ''' <summary>
        ''' Keeps the same check parameters. asCurrentDate stays a String and is not parsed by the
        ''' proxy.
        ''' </summary>
        Public Function asWSCheckServices_G180914(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSCheckServices_G180914
            Return MyBase.Channel.asWSCheckServices_G180914(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity)
        End Function
        
        ''' <summary>
        ''' Together with the next two methods, takes registration, mobile number, message and
        ''' client URL, four strings in one order; asWSSendClientSMS_NEW further down shares it too.
        ''' </summary>
        Public Function asWSSendClientSMS_030715(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSSendClientSMS_030715
            Return MyBase.Channel.asWSSendClientSMS_030715(asPartyReg, asMobileNo, asMessageToSend, asClientURL)
        End Function
        
        ''' <summary>
        ''' Sends the four SMS arguments unchanged. asClientURL is passed through as text, so it is
        ''' neither resolved nor checked here.
        ''' </summary>
        Public Function asWSSendClientSMS(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSSendClientSMS
            Return MyBase.Channel.asWSSendClientSMS(asPartyReg, asMobileNo, asMessageToSend, asClientURL)
        End Function
        
        ''' <summary>
        ''' Uses the same four-string signature as the other client SMS methods but goes to a
        ''' separate operation.
        ''' </summary>
        Public Function asWSSendClientSMSPROMOTIONAL(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSSendClientSMSPROMOTIONAL
            Return MyBase.Channel.asWSSendClientSMSPROMOTIONAL(asPartyReg, asMobileNo, asMessageToSend, asClientURL)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns the link string reported by the service.
        ''' </summary>
        Public Function asWSGetOnlineSMSLink() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSGetOnlineSMSLink
            Return MyBase.Channel.asWSGetOnlineSMSLink
        End Function
        
        ''' <summary>
        ''' Sends product id and a date string and returns a DataTable. An empty table and Nothing
        ''' are separate outcomes, so check both.
        ''' </summary>
        Public Function asReturnMessageForClient(ByVal asProductId As String, ByVal asDate As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnMessageForClient
            Return MyBase.Channel.asReturnMessageForClient(asProductId, asDate)
        End Function
        
        ''' <summary>
        ''' Sends a file name and returns the service's string. The name is resolved on the server,
        ''' not on this machine.
        ''' </summary>
        Public Function mpReadValidSMSGatewayLink(ByVal filename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReadValidSMSGatewayLink
            Return MyBase.Channel.mpReadValidSMSGatewayLink(filename)
        End Function
        
        ''' <summary>
        ''' Shares its signature (mobile, text, Integer sendSMS) with mpSendSMSAndMailFromClient
        ''' below. The two are told apart only by name.
        ''' </summary>
        Public Function mpSendSMSAndMailFromClient_Old(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpSendSMSAndMailFromClient_Old
            Return MyBase.Channel.mpSendSMSAndMailFromClient_Old(mobile, smstext, sendSMS)
        End Function
        
        ''' <summary>
        ''' Sends the Integer sendSMS exactly as given beside the mobile number and text. Its
        ''' meaning is defined by the service.
        ''' </summary>
        Public Function mpSendSMSAndMailFromClient(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpSendSMSAndMailFromClient
            Return MyBase.Channel.mpSendSMSAndMailFromClient(mobile, smstext, sendSMS)
        End Function
        
        ''' <summary>
        ''' Returns a single string for the given id. The methods that follow return Object instead.
        ''' </summary>
        Public Function mpReturnOneSMSAllotmentDetail(ByVal id As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnOneSMSAllotmentDetail
            Return MyBase.Channel.mpReturnOneSMSAllotmentDetail(id)
        End Function
        
        ''' <summary>
        ''' Returns Object, whose runtime type depends on how the serializer reads the reply. Check
        ''' it with TypeOf before casting.
        ''' </summary>
        Public Function mpReturnAllSMSAllotmentDetail(ByVal id As String) As Object Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnAllSMSAllotmentDetail
            Return MyBase.Channel.mpReturnAllSMSAllotmentDetail(id)
        End Function
        
        ''' <summary>
        ''' Returns Object, so a numeric use needs an explicit conversion. With Option Strict On, a
        ''' bare arithmetic use does not compile.
        ''' </summary>
        Public Function mpReturnTotalNoOfSmsRemain(ByVal id As String) As Object Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTotalNoOfSmsRemain
            Return MyBase.Channel.mpReturnTotalNoOfSmsRemain(id)
        End Function
        
        ''' <summary>
        ''' Sends id and returns Object like its neighbours. Convert it carefully, since Nothing is
        ''' a possible value.
        ''' </summary>
        Public Function mpReturnTotalNoOfSmsUsed(ByVal id As String) As Object Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTotalNoOfSmsUsed
            Return MyBase.Channel.mpReturnTotalNoOfSmsUsed(id)
        End Function
        
        ''' <summary>
        ''' Returns Object for the given id. It is read the same way as the used, remaining and
        ''' consumed totals around it.
        ''' </summary>
        Public Function mpReturnTotalNoOfSmsAllocated(ByVal id As String) As Object Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTotalNoOfSmsAllocated
            Return MyBase.Channel.mpReturnTotalNoOfSmsAllocated(id)
        End Function
        
        ''' <summary>
        ''' Returns Object. Each of these totals is a separate round trip, so reading all four costs
        ''' four calls.
        ''' </summary>
        Public Function mpReturnTotalNoOfSmsConsumed(ByVal id As String) As Object Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTotalNoOfSmsConsumed
            Return MyBase.Channel.mpReturnTotalNoOfSmsConsumed(id)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one string. The caller splits any structure out of it.
        ''' </summary>
        Public Function asGetFileUploadInformationForDesktop() As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetFileUploadInformationForDesktop
            Return MyBase.Channel.asGetFileUploadInformationForDesktop
        End Function
        
        ''' <summary>
        ''' Returns Object, unlike most mail methods here, which return String. Cast it only after
        ''' checking its type.
        ''' </summary>
        Public Function asSendMailFromClient(ByVal Subject As String, ByVal Matter As String, ByVal ClientEmailId As String, ByVal PartyName As String) As Object Implements lannoNo.pmsWebService.pmsWebServiceSoap.asSendMailFromClient
            Return MyBase.Channel.asSendMailFromClient(Subject, Matter, ClientEmailId, PartyName)
        End Function
        
        ''' <summary>
        ''' Implements the whole-file upload contract member with message types and is hidden from
        ''' IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadFileOnServer(ByVal request As lannoNo.pmsWebService.asUploadFileOnServerRequest) As lannoNo.pmsWebService.asUploadFileOnServerResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadFileOnServer
            Return MyBase.Channel.asUploadFileOnServer(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole file in one message, like UploadFileOnServerjk, but fills the
        ''' asFileInBinaryFormat and asFileName fields of its own request type.
        ''' </summary>
        Public Function asUploadFileOnServer(ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadFileOnServerRequest = New lannoNo.pmsWebService.asUploadFileOnServerRequest
            inValue.asFileInBinaryFormat = asFileInBinaryFormat
            inValue.asFileName = asFileName
            ' The interface call reaches the Implements overload above, and only its result string
            ' is handed back.
            Dim retVal As lannoNo.pmsWebService.asUploadFileOnServerResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadFileOnServer(inValue)
            Return retVal.asUploadFileOnServerResult
        End Function
        
        ''' <summary>
        ''' Sends mobile and text, the same two strings as mpSendSMS, but to a separate operation.
        ''' </summary>
        Public Function asSendSMSFromClientInvoices(ByVal mobile As String, ByVal smstext As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asSendSMSFromClientInvoices
            Return MyBase.Channel.asSendSMSFromClientInvoices(mobile, smstext)
        End Function
        
        ''' <summary>
        ''' Returns an Integer directly, so no parsing is needed, unlike the String counts
        ''' elsewhere.
        ''' </summary>
        Public Function asGetMaxLimitOFSMSForCPanel() As Integer Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetMaxLimitOFSMSForCPanel
            Return MyBase.Channel.asGetMaxLimitOFSMSForCPanel
        End Function
        
        ''' <summary>
        ''' Returns no value, so the caller gets no confirmation of the write. Only an exception
        ''' thrown by the channel shows that the call failed.
        ''' </summary>
        Public Sub asSaveSMSHistory(ByVal RegNo As String, ByVal MobileNo As String, ByVal SMSText As String, ByVal SMSFrom As String, ByVal FromComputer As String, ByVal OperatorName As String) Implements lannoNo.pmsWebService.pmsWebServiceSoap.asSaveSMSHistory
            MyBase.Channel.asSaveSMSHistory(RegNo, MobileNo, SMSText, SMSFrom, FromComputer, OperatorName)
        End Sub
        
        ''' <summary>
        ''' Sends the licence number and returns a string answer. Duplicate detection happens
        ''' entirely on the service.
        ''' </summary>
        Public Function mpCheckDuplicateLicence(ByVal licenno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpCheckDuplicateLicence
            Return MyBase.Channel.mpCheckDuplicateLicence(licenno)
        End Function
        
        ''' <summary>
        ''' Has the same shape as mpCheckDuplicateLicence, but checks a user id instead.
        ''' </summary>
        Public Function mpCheckDuplicateUser(ByVal userid As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpCheckDuplicateUser
            Return MyBase.Channel.mpCheckDuplicateUser(userid)
        End Function
        
        ''' <summary>
        ''' FromDate and ToDate are Date values, serialized as xs:dateTime, so their DateTimeKind
        ''' affects whether a time-zone offset is written. NoOfSMSHistory is a Long, and the two
        ''' Integer codes are passed unchanged.
        ''' </summary>
        Public Function asGetClientsSMSDetails(ByVal id As String, ByVal asReturnType As Integer, ByVal NoOfSMSHistory As Long, ByVal asOrderBy As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetClientsSMSDetails
            Return MyBase.Channel.asGetClientsSMSDetails(id, asReturnType, NoOfSMSHistory, asOrderBy, FromDate, ToDate)
        End Function
        
        ''' <summary>
        ''' Sends clientsno and returns a string. Compare mpReturnSMSAllot further down, which takes
        ''' the same argument.
        ''' </summary>
        Public Function mpReturnCurrentAllowment(ByVal clientsno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnCurrentAllowment
            Return MyBase.Channel.mpReturnCurrentAllowment(clientsno)
        End Function
        
        ''' <summary>
        ''' A Sub with no reply value. Its effect can only be seen by querying the service
        ''' afterwards.
        ''' </summary>
        Public Sub asSaveSMSDataIfSMSSent(ByVal asPartyReg As String) Implements lannoNo.pmsWebService.pmsWebServiceSoap.asSaveSMSDataIfSMSSent
            MyBase.Channel.asSaveSMSDataIfSMSSent(asPartyReg)
        End Sub
        
        ''' <summary>
        ''' Uses the same four-string SMS signature as asWSSendClientSMS but calls a separate
        ''' operation.
        ''' </summary>
        Public Function asWSSendClientSMS_NEW(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asWSSendClientSMS_NEW
            Return MyBase.Channel.asWSSendClientSMS_NEW(asPartyReg, asMobileNo, asMessageToSend, asClientURL)
        End Function
        
        ''' <summary>
        ''' Implements the cloud upload contract member with message types and is hidden from
        ''' IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadFileOnPMSCLOUD(ByVal request As lannoNo.pmsWebService.asUploadFileOnPMSCLOUDRequest) As lannoNo.pmsWebService.asUploadFileOnPMSCLOUDResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadFileOnPMSCLOUD
            Return MyBase.Channel.asUploadFileOnPMSCLOUD(request)
        End Function
        
        ''' <summary>
        ''' Adds asRegNo to the whole-file upload, so the request carries three fields. The whole
        ''' array still goes in one message.
        ''' </summary>
        Public Function asUploadFileOnPMSCLOUD(ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String, ByVal asRegNo As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadFileOnPMSCLOUDRequest = New lannoNo.pmsWebService.asUploadFileOnPMSCLOUDRequest
            inValue.asFileInBinaryFormat = asFileInBinaryFormat
            inValue.asFileName = asFileName
            inValue.asRegNo = asRegNo
            Dim retVal As lannoNo.pmsWebService.asUploadFileOnPMSCLOUDResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadFileOnPMSCLOUD(inValue)
            Return retVal.asUploadFileOnPMSCLOUDResult
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns a DataTable of registrations. Large lists can hit the
        ''' binding's message size limit.
        ''' </summary>
        Public Function asReturnRegistrationListFromPMSCloud() As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnRegistrationListFromPMSCloud
            Return MyBase.Channel.asReturnRegistrationListFromPMSCloud
        End Function
        
        ''' <summary>
        ''' Filters by asRegNo on the service and returns a DataTable. The proxy does no filtering
        ''' of its own.
        ''' </summary>
        Public Function asReturnRegistrationWiseFiles(ByVal asRegNo As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnRegistrationWiseFiles
            Return MyBase.Channel.asReturnRegistrationWiseFiles(asRegNo)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, unlike asReturnRegistrationWiseFiles. The reply covers every
        ''' registration the service chooses to include.
        ''' </summary>
        Public Function asReturnRegistrationAllWiseFiles() As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnRegistrationAllWiseFiles
            Return MyBase.Channel.asReturnRegistrationAllWiseFiles
        End Function
        
        ''' <summary>
        ''' Implements the bill-upload contract member with message types and is hidden from
        ''' IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadBillsOnCloud(ByVal request As lannoNo.pmsWebService.asUploadBillsOnCloudRequest) As lannoNo.pmsWebService.asUploadBillsOnCloudResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadBillsOnCloud
            Return MyBase.Channel.asUploadBillsOnCloud(request)
        End Function
        
        ''' <summary>
        ''' Takes no registration number, unlike the other offset uploads. The request holds only
        ''' the file name, the buffer and the Long offset.
        ''' </summary>
        Public Function asUploadBillsOnCloud(ByVal asFileNameToUpload As String, ByVal buffer() As Byte, ByVal Offset As Long) As String
            Dim inValue As lannoNo.pmsWebService.asUploadBillsOnCloudRequest = New lannoNo.pmsWebService.asUploadBillsOnCloudRequest
            inValue.asFileNameToUpload = asFileNameToUpload
            inValue.buffer = buffer
            inValue.Offset = Offset
            Dim retVal As lannoNo.pmsWebService.asUploadBillsOnCloudResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadBillsOnCloud(inValue)
            Return retVal.asUploadBillsOnCloudResult
        End Function
        
        ''' <summary>
        ''' Implements the partial cloud-upload contract member with message types and is hidden
        ''' from IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function asUploadPartialFileOnPMSCLOUD(ByVal request As lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDRequest) As lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.asUploadPartialFileOnPMSCLOUD
            Return MyBase.Channel.asUploadPartialFileOnPMSCLOUD(request)
        End Function
        
        ''' <summary>
        ''' Has the same four-argument shape as asUploadPartialFileOnServer but uses its own request
        ''' type and operation.
        ''' </summary>
        Public Function asUploadPartialFileOnPMSCLOUD(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            Dim inValue As lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDRequest = New lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDRequest
            inValue.asFileName = asFileName
            inValue.buffer = buffer
            inValue.Offset = Offset
            inValue.asRegNo = asRegNo
            Dim retVal As lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).asUploadPartialFileOnPMSCLOUD(inValue)
            Return retVal.asUploadPartialFileOnPMSCLOUDResult
        End Function
        
        ''' <summary>
        ''' Sends registration and prefix and returns one string. Splitting it into individual file
        ''' names is left to the caller.
        ''' </summary>
        Public Function asReturnListOfFileToRestore(ByVal asRegNo As String, ByVal asFilePrefix As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnListOfFileToRestore
            Return MyBase.Channel.asReturnListOfFileToRestore(asRegNo, asFilePrefix)
        End Function
        
        ''' <summary>
        ''' Takes the same two strings as asReturnListOfFileToRestore. The name alone selects the
        ''' multi-registration operation.
        ''' </summary>
        Public Function asReturnListOfFileToRestore_MultiReg(ByVal asRegNo As String, ByVal asFilePrefix As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnListOfFileToRestore_MultiReg
            Return MyBase.Channel.asReturnListOfFileToRestore_MultiReg(asRegNo, asFilePrefix)
        End Function
        
        ''' <summary>
        ''' Sends the license number and returns a DataTable that is a local copy of the reply.
        ''' </summary>
        Public Function JK_ReadCloudInfoData(ByVal licno As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_ReadCloudInfoData
            Return MyBase.Channel.JK_ReadCloudInfoData(licno)
        End Function
        
        ''' <summary>
        ''' Sends a DataTable and receives another back. The returned table is a new object, not the
        ''' one passed in, and the input table needs a TableName to serialize.
        ''' </summary>
        Public Function JK_WriteCloudInfoData(ByVal licno As String, ByVal dtr As System.Data.DataTable) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.JK_WriteCloudInfoData
            Return MyBase.Channel.JK_WriteCloudInfoData(licno, dtr)
        End Function
        
        ''' <summary>
        ''' Returns a Boolean directly from the reply. An exception, not False, signals that the
        ''' call itself failed.
        ''' </summary>
        Public Function asValidateGUIDFromSeverWithClientEnd(ByVal asLicNo As String, ByVal asGUID As String) As Boolean Implements lannoNo.pmsWebService.pmsWebServiceSoap.asValidateGUIDFromSeverWithClientEnd
            Return MyBase.Channel.asValidateGUIDFromSeverWithClientEnd(asLicNo, asGUID)
        End Function
        
        ''' <summary>
        ''' Sends one key and two Integer codes and returns a string. Which code selects what is
        ''' defined by the service.
        ''' </summary>
        Public Function asReturnValues(ByVal asLicenseNoORGUIDNo As String, ByVal asType As Integer, ByVal asWhatToReturn As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asReturnValues
            Return MyBase.Channel.asReturnValues(asLicenseNoORGUIDNo, asType, asWhatToReturn)
        End Function
        
        ''' <summary>
        ''' Sends prjtype and returns a DataTable. Each call queries the service afresh.
        ''' </summary>
        Public Function mpReturnLinkAndFileNameAccordintToPrjType(ByVal prjtype As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnLinkAndFileNameAccordintToPrjType
            Return MyBase.Channel.mpReturnLinkAndFileNameAccordintToPrjType(prjtype)
        End Function
        
        ''' <summary>
        ''' Sends licno and returns a string, which can be passed on as prjtype to
        ''' mpReturnLinkAndFileNameAccordintToPrjType above.
        ''' </summary>
        Public Function mpCheckLicenceAndReturnPRjType(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpCheckLicenceAndReturnPRjType
            Return MyBase.Channel.mpCheckLicenceAndReturnPRjType(licno)
        End Function
        
        ''' <summary>
        ''' Takes clientsno, like mpReturnCurrentAllowment, and returns a string.
        ''' </summary>
        Public Function mpReturnSMSAllot(ByVal clientsno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnSMSAllot
            Return MyBase.Channel.mpReturnSMSAllot(clientsno)
        End Function
        
        ''' <summary>
        ''' Sends the license or GUID string and returns a string reply.
        ''' </summary>
        Public Function mpReturnEcomWebsite(ByVal mpLicenseNoORGUIDNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnEcomWebsite
            Return MyBase.Channel.mpReturnEcomWebsite(mpLicenseNoORGUIDNo)
        End Function
        
        ''' <summary>
        ''' Sends five strings. The proxy creates no OTP itself; the returned string is whatever the
        ''' service produces.
        ''' </summary>
        Public Function asGetOTP(ByVal asPartyReg As String, ByVal asVerificationCode As String, ByVal asSituationForOTP As String, ByVal asComputerName As String, ByVal asSourceOperator As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetOTP
            Return MyBase.Channel.asGetOTP(asPartyReg, asVerificationCode, asSituationForOTP, asComputerName, asSourceOperator)
        End Function
        
        ''' <summary>
        ''' Sends eight strings, including verdatetime as text, so the caller must build its date
        ''' format. The order must match the parameter list exactly.
        ''' </summary>
        Public Function asSaveOTPLog(ByVal UserName As String, ByVal FirmName As String, ByVal LICNo As String, ByVal asVerificationCode As String, ByVal GeneratedOTP As String, ByVal ComputerName As String, ByVal RequestSource As String, ByVal verdatetime As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.asSaveOTPLog
            Return MyBase.Channel.asSaveOTPLog(UserName, FirmName, LICNo, asVerificationCode, GeneratedOTP, ComputerName, RequestSource, verdatetime)
        End Function
        
        ''' <summary>
        ''' Implements the XML upload contract member with message types and is hidden from
        ''' IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function dmUploadXMLFileToWeb(ByVal request As lannoNo.pmsWebService.dmUploadXMLFileToWebRequest) As lannoNo.pmsWebService.dmUploadXMLFileToWebResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmUploadXMLFileToWeb
            Return MyBase.Channel.dmUploadXMLFileToWeb(request)
        End Function
        
        ''' <summary>
        ''' Sends the file name, bytes and licence number in one message. Unlike the as-prefixed
        ''' uploads, the bytes come before the licence number.
        ''' </summary>
        Public Function dmUploadXMLFileToWeb(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String) As String
            Dim inValue As lannoNo.pmsWebService.dmUploadXMLFileToWebRequest = New lannoNo.pmsWebService.dmUploadXMLFileToWebRequest
            inValue.fileName = fileName
            inValue.fileByte = fileByte
            inValue.licNo = licNo
            ' The call goes through the interface to the Implements member, and its result field
            ' is the return value.
            Dim retVal As lannoNo.pmsWebService.dmUploadXMLFileToWebResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).dmUploadXMLFileToWeb(inValue)
            Return retVal.dmUploadXMLFileToWebResult
        End Function
        
        ''' <summary>
        ''' Sends file name, table name and licNo, three strings. The file is referenced by name
        ''' only, so it must already be on the server.
        ''' </summary>
        Public Function dmSaveStockXmlToDBfile(ByVal flName As String, ByVal tableName As String, ByVal licNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmSaveStockXmlToDBfile
            Return MyBase.Channel.dmSaveStockXmlToDBfile(flName, tableName, licNo)
        End Function
        
        ''' <summary>
        ''' Sends filename and licNo. A file name that is wrong or not yet uploaded is reported only
        ''' by the service.
        ''' </summary>
        Public Function dmChangeFlagForDeletedInvoices(ByVal filename As String, ByVal licNo As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmChangeFlagForDeletedInvoices
            Return MyBase.Channel.dmChangeFlagForDeletedInvoices(filename, licNo)
        End Function
        
        ''' <summary>
        ''' Sends licno and returns a string name.
        ''' </summary>
        Public Function dmGetBillSetName(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmGetBillSetName
            Return MyBase.Channel.dmGetBillSetName(licno)
        End Function
        
        ''' <summary>
        ''' Implements the bill-setting download with message types and is hidden from IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function dmDownloadBillSettingPmsw(ByVal request As lannoNo.pmsWebService.dmDownloadBillSettingPmswRequest) As lannoNo.pmsWebService.dmDownloadBillSettingPmswResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmDownloadBillSettingPmsw
            Return MyBase.Channel.dmDownloadBillSettingPmsw(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request object because the operation takes no inputs, and returns the raw
        ''' bytes of the reply. Large replies can exceed the binding's receive limit.
        ''' </summary>
        Public Function dmDownloadBillSettingPmsw() As Byte()
            Dim inValue As lannoNo.pmsWebService.dmDownloadBillSettingPmswRequest = New lannoNo.pmsWebService.dmDownloadBillSettingPmswRequest
            Dim retVal As lannoNo.pmsWebService.dmDownloadBillSettingPmswResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).dmDownloadBillSettingPmsw(inValue)
            Return retVal.dmDownloadBillSettingPmswResult
        End Function
        
        ''' <summary>
        ''' Implements dmAutoDownloadXmlFileToWnd under a different method name, so callers reach it
        ''' through the interface or through the overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function pmsWebService_pmsWebServiceSoap_dmAutoDownloadXmlFileToWnd(ByVal request As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndRequest) As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmAutoDownloadXmlFileToWnd
            Return MyBase.Channel.dmAutoDownloadXmlFileToWnd(request)
        End Function
        
        ''' <summary>
        ''' Wraps licno into a request and returns the bytes of the reply. Nothing is possible if
        ''' the reply has no result.
        ''' </summary>
        Public Function dmAutoDownloadXmlFileToWnd(ByVal licno As String) As Byte()
            Dim inValue As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndRequest = New lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndRequest
            inValue.licno = licno
            Dim retVal As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).dmAutoDownloadXmlFileToWnd(inValue)
            Return retVal.dmAutoDownloadXmlFileToWndResult
        End Function
        
        ''' <summary>
        ''' Implements the money variant of the XML download under a different name, as with the
        ''' previous pair.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function pmsWebService_pmsWebServiceSoap_dmAutoDownloadXmlFileToWnd_Money(ByVal request As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyRequest) As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmAutoDownloadXmlFileToWnd_Money
            Return MyBase.Channel.dmAutoDownloadXmlFileToWnd_Money(request)
        End Function
        
        ''' <summary>
        ''' Works like dmAutoDownloadXmlFileToWnd but uses the money request and response types.
        ''' </summary>
        Public Function dmAutoDownloadXmlFileToWnd_Money(ByVal licno As String) As Byte()
            Dim inValue As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyRequest = New lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyRequest
            inValue.licno = licno
            Dim retVal As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).dmAutoDownloadXmlFileToWnd_Money(inValue)
            Return retVal.dmAutoDownloadXmlFileToWnd_MoneyResult
        End Function
        
        ''' <summary>
        ''' Starts a family of methods that each take licno and tablename and return a string. They
        ''' share one signature, so the method name selects the table group.
        ''' </summary>
        Public Function mpReturnTableDetails(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetails
            Return MyBase.Channel.mpReturnTableDetails(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the money member of the table-details family and passes both arguments unchanged.
        ''' </summary>
        Public Function mpReturnTableDetailsMoney(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsMoney
            Return MyBase.Channel.mpReturnTableDetailsMoney(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the purchase member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsPurchase(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsPurchase
            Return MyBase.Channel.mpReturnTableDetailsPurchase(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the transfer-in member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsTransferin(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsTransferin
            Return MyBase.Channel.mpReturnTableDetailsTransferin(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the transfer-out member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsTransferout(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsTransferout
            Return MyBase.Channel.mpReturnTableDetailsTransferout(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the journal member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsJournal(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsJournal
            Return MyBase.Channel.mpReturnTableDetailsJournal(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the voucher member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsVoucher(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsVoucher
            Return MyBase.Channel.mpReturnTableDetailsVoucher(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the credit member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsCredit(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsCredit
            Return MyBase.Channel.mpReturnTableDetailsCredit(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the debit member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsDebit(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsDebit
            Return MyBase.Channel.mpReturnTableDetailsDebit(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the stock member of the table-details family. A variant that also takes an Integer
        ''' stind follows further down.
        ''' </summary>
        Public Function mpReturnTableDetailsStock(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsStock
            Return MyBase.Channel.mpReturnTableDetailsStock(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the party member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsParty(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsParty
            Return MyBase.Channel.mpReturnTableDetailsParty(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the product member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsProduct(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsProduct
            Return MyBase.Channel.mpReturnTableDetailsProduct(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Is the operator member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsOperator(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsOperator
            Return MyBase.Channel.mpReturnTableDetailsOperator(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Takes licno and tablename, the same shape as the table-details family, but calls a
        ''' file-moving operation.
        ''' </summary>
        Public Function mpMoveFileToProcessAfterDownload(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpMoveFileToProcessAfterDownload
            Return MyBase.Channel.mpMoveFileToProcessAfterDownload(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Sends licno and returns a permission string, which the caller interprets.
        ''' </summary>
        Public Function mpGetAdminAppPermission(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpGetAdminAppPermission
            Return MyBase.Channel.mpGetAdminAppPermission(licno)
        End Function
        
        ''' <summary>
        ''' Sends two order strings, orddetail and orddetail_. Their names differ only by an
        ''' underscore, so check the order at each call.
        ''' </summary>
        Public Function mpUploadOrderToXML(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadOrderToXML
            Return MyBase.Channel.mpUploadOrderToXML(licno, orddetail, orddetail_)
        End Function
        
        ''' <summary>
        ''' Adds constr between licno and the order strings, making four strings in total.
        ''' </summary>
        Public Function mpUploadOrderToDatabase(ByVal licno As String, ByVal constr As String, ByVal orddetail As String, ByVal orddetail_ As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadOrderToDatabase
            Return MyBase.Channel.mpUploadOrderToDatabase(licno, constr, orddetail, orddetail_)
        End Function
        
        ''' <summary>
        ''' Sends licno and returns a string.
        ''' </summary>
        Public Function mpConstr(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpConstr
            Return MyBase.Channel.mpConstr(licno)
        End Function
        
        ''' <summary>
        ''' Is the group member of the table-details family.
        ''' </summary>
        Public Function mpReturnTableDetailsGroup(ByVal licno As String, ByVal tablename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsGroup
            Return MyBase.Channel.mpReturnTableDetailsGroup(licno, tablename)
        End Function
        
        ''' <summary>
        ''' Adds a filename to licno and tablename, in the order licno, tablename, filename.
        ''' </summary>
        Public Function mpReturnTableDetailsFromXMl(ByVal licno As String, ByVal tablename As String, ByVal filename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsFromXMl
            Return MyBase.Channel.mpReturnTableDetailsFromXMl(licno, tablename, filename)
        End Function
        
        ''' <summary>
        ''' Uses the same three-string order as mpReturnTableDetailsFromXMl.
        ''' </summary>
        Public Function mpReturnTableDetailsSalesOperator(ByVal licno As String, ByVal tablename As String, ByVal filename As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsSalesOperator
            Return MyBase.Channel.mpReturnTableDetailsSalesOperator(licno, tablename, filename)
        End Function
        
        ''' <summary>
        ''' Sends the Integer fxfilename after licno and filename.
        ''' </summary>
        Public Function mpMoveFileToProcessAfterDlnd(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpMoveFileToProcessAfterDlnd
            Return MyBase.Channel.mpMoveFileToProcessAfterDlnd(licno, filename, fxfilename)
        End Function
        
        ''' <summary>
        ''' Shares the signature of mpMoveFileToProcessAfterDlnd but targets the order-app
        ''' operation.
        ''' </summary>
        Public Function mpMoveFileToProcessAfterDlndOrdapp(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpMoveFileToProcessAfterDlndOrdapp
            Return MyBase.Channel.mpMoveFileToProcessAfterDlndOrdapp(licno, filename, fxfilename)
        End Function
        
        ''' <summary>
        ''' Sends licno and returns a string.
        ''' </summary>
        Public Function mpReturnCompanyDetails(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnCompanyDetails
            Return MyBase.Channel.mpReturnCompanyDetails(licno)
        End Function
        
        ''' <summary>
        ''' Adds an Integer stind to licno and tablename. The proxy does not check its range.
        ''' </summary>
        Public Function mpReturnTableDetailsStockOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsStockOth
            Return MyBase.Channel.mpReturnTableDetailsStockOth(licno, tablename, stind)
        End Function
        
        ''' <summary>
        ''' Has the same stind signature as the stock variant.
        ''' </summary>
        Public Function mpReturnTableDetailsProductOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsProductOth
            Return MyBase.Channel.mpReturnTableDetailsProductOth(licno, tablename, stind)
        End Function
        
        ''' <summary>
        ''' Has the same stind signature as the stock variant.
        ''' </summary>
        Public Function mpReturnTableDetailsPartyOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsPartyOth
            Return MyBase.Channel.mpReturnTableDetailsPartyOth(licno, tablename, stind)
        End Function
        
        ''' <summary>
        ''' Has the same stind signature as the stock variant.
        ''' </summary>
        Public Function mpReturnTableDetailsGroupOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsGroupOth
            Return MyBase.Channel.mpReturnTableDetailsGroupOth(licno, tablename, stind)
        End Function
        
        ''' <summary>
        ''' Has the same three strings as mpUploadOrderToXML but calls the batch operation.
        ''' </summary>
        Public Function mpUploadOrderToXMLWithBatch(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadOrderToXMLWithBatch
            Return MyBase.Channel.mpUploadOrderToXMLWithBatch(licno, orddetail, orddetail_)
        End Function
        
        ''' <summary>
        ''' Sends licno, tablename, filename and stind, in that order.
        ''' </summary>
        Public Function mpReturnTableDetailsFromXMlWithName(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsFromXMlWithName
            Return MyBase.Channel.mpReturnTableDetailsFromXMlWithName(licno, tablename, filename, stind)
        End Function
        
        ''' <summary>
        ''' Puts filename before tablename, the reverse of mpReturnTableDetailsFromXMlWithName
        ''' above. Swapped arguments compile because both are strings.
        ''' </summary>
        Public Function mpReturnTableDetailsAllOth(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsAllOth
            Return MyBase.Channel.mpReturnTableDetailsAllOth(licno, filename, tablename, stind)
        End Function
        
        ''' <summary>
        ''' Sends licno and a notification string.
        ''' </summary>
        Public Function mpAdminNotificationToXML(ByVal licno As String, ByVal notificationdetail As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpAdminNotificationToXML
            Return MyBase.Channel.mpAdminNotificationToXML(licno, notificationdetail)
        End Function
        
        ''' <summary>
        ''' Has the same three-string order as the order-upload methods.
        ''' </summary>
        Public Function mpOrderNotificationToXML(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpOrderNotificationToXML
            Return MyBase.Channel.mpOrderNotificationToXML(licno, orddetail, orddetail_)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns a DataTable, which can be edited and sent back through
        ''' dmSetUpdateInfo.
        ''' </summary>
        Public Function dmFetchUpdateInfo() As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmFetchUpdateInfo
            Return MyBase.Channel.dmFetchUpdateInfo
        End Function
        
        ''' <summary>
        ''' Sends a DataTable that must have a TableName to serialize, and returns a string.
        ''' </summary>
        Public Function dmSetUpdateInfo(ByVal dt As System.Data.DataTable) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmSetUpdateInfo
            Return MyBase.Channel.dmSetUpdateInfo(dt)
        End Function
        
        ''' <summary>
        ''' Adds a second Integer, rtfilename, after stind, making five arguments in order.
        ''' </summary>
        Public Function mpReturnTableDetailsFromAllOth(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal rtfilename As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsFromAllOth
            Return MyBase.Channel.mpReturnTableDetailsFromAllOth(licno, tablename, filename, stind, rtfilename)
        End Function
        
        ''' <summary>
        ''' Sends licno and a money detail string.
        ''' </summary>
        Public Function mpUploadMoneyreciptToXML(ByVal licno As String, ByVal moneydetail As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadMoneyreciptToXML
            Return MyBase.Channel.mpUploadMoneyreciptToXML(licno, moneydetail)
        End Function
        
        ''' <summary>
        ''' Has the same signature as mpUploadMoneyreciptToXML but calls the suffixed operation.
        ''' </summary>
        Public Function mpUploadMoneyreciptToXML_051116(ByVal licno As String, ByVal moneydetail As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadMoneyreciptToXML_051116
            Return MyBase.Channel.mpUploadMoneyreciptToXML_051116(licno, moneydetail)
        End Function
        
        ''' <summary>
        ''' Has the same three strings as the other order uploads.
        ''' </summary>
        Public Function mpUploadOrderToXMLWithBatchAndTaxdiscount(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadOrderToXMLWithBatchAndTaxdiscount
            Return MyBase.Channel.mpUploadOrderToXMLWithBatchAndTaxdiscount(licno, orddetail, orddetail_)
        End Function
        
        ''' <summary>
        ''' Sends licno only. The data it works on must already be on the server.
        ''' </summary>
        Public Function dmSaveGstr1Data(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmSaveGstr1Data
            Return MyBase.Channel.dmSaveGstr1Data(licno)
        End Function
        
        ''' <summary>
        ''' Implements the GST upload with message types and is hidden from IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function dmUploadGSTFileToWeb(ByVal request As lannoNo.pmsWebService.dmUploadGSTFileToWebRequest) As lannoNo.pmsWebService.dmUploadGSTFileToWebResponse Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmUploadGSTFileToWeb
            Return MyBase.Channel.dmUploadGSTFileToWeb(request)
        End Function
        
        ''' <summary>
        ''' Has the same three-field shape as dmUploadXMLFileToWeb but uses its own request type.
        ''' </summary>
        Public Function dmUploadGSTFileToWeb(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String) As String
            Dim inValue As lannoNo.pmsWebService.dmUploadGSTFileToWebRequest = New lannoNo.pmsWebService.dmUploadGSTFileToWebRequest
            inValue.fileName = fileName
            inValue.fileByte = fileByte
            inValue.licNo = licNo
            ' Routes through the interface to the Implements member above.
            Dim retVal As lannoNo.pmsWebService.dmUploadGSTFileToWebResponse = CType(Me,lannoNo.pmsWebService.pmsWebServiceSoap).dmUploadGSTFileToWeb(inValue)
            Return retVal.dmUploadGSTFileToWebResult
        End Function
        
        ''' <summary>
        ''' Is the counterpart of dmSaveGstr1Data, also taking only licno.
        ''' </summary>
        Public Function dmSaveGstr2Data(ByVal licno As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.dmSaveGstr2Data
            Return MyBase.Channel.dmSaveGstr2Data(licno)
        End Function
        
        ''' <summary>
        ''' Sends an Integer service type and a value string and returns a DataTable.
        ''' </summary>
        Public Function asGetDetailsOfFirmByUniqueNoTag(ByVal asServiceType As Integer, ByVal ValueToCheck As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.asGetDetailsOfFirmByUniqueNoTag
            Return MyBase.Channel.asGetDetailsOfFirmByUniqueNoTag(asServiceType, ValueToCheck)
        End Function
        
        ''' <summary>
        ''' Returns Object(), so check each element's type before converting it.
        ''' </summary>
        Public Function pmsGetSizeInformationForCloud(ByVal licNo As String) As Object() Implements lannoNo.pmsWebService.pmsWebServiceSoap.pmsGetSizeInformationForCloud
            Return MyBase.Channel.pmsGetSizeInformationForCloud(licNo)
        End Function
        
        ''' <summary>
        ''' Adds an Integer calonscheme to the three-string order upload.
        ''' </summary>
        Public Function mpUploadOrderToXMLWithBatchAndTaxdiscountScheme(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadOrderToXMLWithBatchAndTaxdiscountScheme
            Return MyBase.Channel.mpUploadOrderToXMLWithBatchAndTaxdiscountScheme(licno, orddetail, orddetail_, calonscheme)
        End Function
        
        ''' <summary>
        ''' Has the same signature as the method above. The extra P in the name picks a separate
        ''' operation.
        ''' </summary>
        Public Function mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme
            Return MyBase.Channel.mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme(licno, orddetail, orddetail_, calonscheme)
        End Function
        
        ''' <summary>
        ''' Takes filename before tablename. mpReturnTableDetailsTransactionAutoRefresh below takes
        ''' them the other way round.
        ''' </summary>
        Public Function mpReturnTableDetailsMasterAutoRefresh(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsMasterAutoRefresh
            Return MyBase.Channel.mpReturnTableDetailsMasterAutoRefresh(licno, filename, tablename, moddatetime, stind)
        End Function
        
        ''' <summary>
        ''' Takes tablename before filename. Keep the order straight, since both are strings.
        ''' </summary>
        Public Function mpReturnTableDetailsTransactionAutoRefresh(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsTransactionAutoRefresh
            Return MyBase.Channel.mpReturnTableDetailsTransactionAutoRefresh(licno, tablename, filename, moddatetime, stind)
        End Function
        
        ''' <summary>
        ''' Uses the filename-then-tablename order of the master auto-refresh method.
        ''' </summary>
        Public Function mpReturnTableDetailsOthMasterAutoRefresh(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsOthMasterAutoRefresh
            Return MyBase.Channel.mpReturnTableDetailsOthMasterAutoRefresh(licno, filename, tablename, moddatetime, stind)
        End Function
        
        ''' <summary>
        ''' Has the same signature and argument order as mpReturnTableDetailsMasterAutoRefresh but
        ''' calls a separate operation.
        ''' </summary>
        Public Function mpReturnTableDetailsMasterAutoRefresh1(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsMasterAutoRefresh1
            Return MyBase.Channel.mpReturnTableDetailsMasterAutoRefresh1(licno, filename, tablename, moddatetime, stind)
        End Function
        
        ''' <summary>
        ''' Uses tablename-then-filename, like the transaction auto-refresh method.
        ''' </summary>
        Public Function mpReturnTableDetailsTransactionAutoRefresh1(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsTransactionAutoRefresh1
            Return MyBase.Channel.mpReturnTableDetailsTransactionAutoRefresh1(licno, tablename, filename, moddatetime, stind)
        End Function
        
        ''' <summary>
        ''' Sends column and colval after stind, six arguments in all.
        ''' </summary>
        Public Function mpReturnTableDetailsTransactionDetailAutoRefresh(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal column As String, ByVal colval As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpReturnTableDetailsTransactionDetailAutoRefresh
            Return MyBase.Channel.mpReturnTableDetailsTransactionDetailAutoRefresh(licno, tablename, filename, stind, column, colval)
        End Function
        
        ''' <summary>
        ''' Sends mobile number and email and returns a DataTable.
        ''' </summary>
        Public Function pmsGetLicInformation(ByVal mobileno As String, ByVal emailid As String) As System.Data.DataTable Implements lannoNo.pmsWebService.pmsWebServiceSoap.pmsGetLicInformation
            Return MyBase.Channel.pmsGetLicInformation(mobileno, emailid)
        End Function
        
        ''' <summary>
        ''' Sends two statement strings, the insert first and the update second, unchanged.
        ''' </summary>
        Public Function pmsUpdateDownlm(ByVal sqlforinsert As String, ByVal sqlforUpdate As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.pmsUpdateDownlm
            Return MyBase.Channel.pmsUpdateDownlm(sqlforinsert, sqlforUpdate)
        End Function
        
        ''' <summary>
        ''' Sends eight strings. The compiler cannot catch misordering because all share one type.
        ''' </summary>
        Public Function mpPerformNewRequest(ByVal name As String, ByVal mobile As String, ByVal orgname As String, ByVal email As String, ByVal state As String, ByVal place As String, ByVal licno As String, ByVal query As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpPerformNewRequest
            Return MyBase.Channel.mpPerformNewRequest(name, mobile, orgname, email, state, place, licno, query)
        End Function
        
        ''' <summary>
        ''' Sends ten arguments: subject, matter and file name; the confirmation address, subject
        ''' and matter; two Boolean HTML switches; and two attachment paths, one for each mail.
        ''' </summary>
        Public Function mpSendMailAdmin1All(ByVal Subject As String, ByVal Matter As String, ByVal Filename As String, ByVal ConfirmationEmailIdToSend As String, ByVal confirmatonSubject As String, ByVal confirmationMatter As String, ByVal mainmailenablehtml As Boolean, ByVal confmailenablehtml As Boolean, ByVal mainmailattFilePath As String, ByVal submailattFilePath As String) As String Implements lannoNo.pmsWebService.pmsWebServiceSoap.mpSendMailAdmin1All
            Return MyBase.Channel.mpSendMailAdmin1All(Subject, Matter, Filename, ConfirmationEmailIdToSend, confirmatonSubject, confirmationMatter, mainmailenablehtml, confmailenablehtml, mainmailattFilePath, submailattFilePath)
        End Function
    End Class
End Namespace
