Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsWebService
    
    ''' <summary>
    ''' Declares the client-side contract for a SOAP web service, where each member stands for one
    ''' remote operation and is matched to it by the SOAP action in its attribute. A channel or
    ''' client built on this contract turns each call into a request message and turns the reply
    ''' back into the return value. Every operation uses the XmlSerializer format, so arguments and
    ''' results cross the wire as XML shaped by their .NET types, and DataTable and DataSet values
    ''' carry their own schema. Most members take plain values, while a few take a single request
    ''' object and return a response object, using wrapper types from the lannoNo.pmsWebService
    ''' namespace. No member sets IsOneWay, so every call, including the Subs, waits for a reply or
    ''' a fault. ConfigurationName is the contract name that an endpoint entry in configuration must
    ''' use, and the GeneratedCode attribute marks the file as tool-produced, so regenerating the
    ''' reference replaces hand edits.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="pmsWebService.pmsWebServiceSoap")>  _
    Public Interface pmsWebServiceSoap
        
        ''' <summary>
        ''' Each parameter name becomes the XML element name in the request body, so renaming
        ''' Filename or text1 changes what the service receives even though callers still compile;
        ''' the string result is read from the reply element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpWriteToTextFile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpWriteToTextFile(ByVal Filename As String, ByVal text1 As String) As String
        
        ''' <summary>
        ''' mobile comes first, and the five remaining strings follow in the order that
        ''' mpUpdateExtraInfoEmail, mpUpdateExtraInfoLic and mpUpdateExtraInfoMobEmail also use
        ''' after their leading arguments; all six are strings, so a shifted argument list still
        ''' compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUpdateExtraInfoMob", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUpdateExtraInfoMob(ByVal mobile As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
        
        ''' <summary>
        ''' Shares its five trailing strings with mpUpdateExtraInfoMob; only the leading argument
        ''' differs (emailid instead of mobile), so the member that is called decides which leading
        ''' value the service gets.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUpdateExtraInfoEmail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUpdateExtraInfoEmail(ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
        
        ''' <summary>
        ''' The leading argument is licno and the five trailing strings keep the shared order, so a
        ''' caller can reuse one argument list across these operations by changing only the first
        ''' value and the member it calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUpdateExtraInfoLic", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUpdateExtraInfoLic(ByVal licno As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
        
        ''' <summary>
        ''' Takes both mobile and emailid before the five shared strings, seven in all; passing the
        ''' shared values one position early would move every one of them into the wrong element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUpdateExtraInfoMobEmail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUpdateExtraInfoMobEmail(ByVal mobile As String, ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
        
        ''' <summary>
        ''' Sends three strings in the order email, Subject, Matter and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendMail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendMail(ByVal email As String, ByVal Subject As String, ByVal Matter As String) As String
        
        ''' <summary>
        ''' Sends two strings, mobile before smstext, and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpSendSMS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpSendSMS(ByVal mobile As String, ByVal smstext As String) As String
        
        ''' <summary>
        ''' Extends the mpSendSMS parameters with an Integer sendadmin and a string adminmobpath;
        ''' the contract puts no range on sendadmin, so any 32-bit value is accepted here and its
        ''' meaning is left to the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpSendSMSAll", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpSendSMSAll(ByVal mobile As String, ByVal smstext As String, ByVal sendadmin As Integer, ByVal adminmobpath As String) As String
        
        ''' <summary>
        ''' username and constr go out as plain strings and one string comes back; mpOpActiveStatus
        ''' has the same parameter list, so only the member called tells the two apart on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpOpActiveAndOtpStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpOpActiveAndOtpStatus(ByVal username As String, ByVal constr As String) As String
        
        ''' <summary>
        ''' Has the same signature as mpOpActiveAndOtpStatus; the SOAP action on this member is what
        ''' routes the call to a different server operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpOpActiveStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpOpActiveStatus(ByVal username As String, ByVal constr As String) As String
        
        ''' <summary>
        ''' The string argument is XML-escaped into the request and the reply is a DataTable;
        ''' because the table is read along with its embedded schema, its columns and types come
        ''' from the reply rather than from this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_pmsGetInformation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_pmsGetInformation(ByVal SelectQuery As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Sends msg, confmsg and custmobile in that order; SendSMSAdminRegistration takes the same
        ''' three strings, so picking the member picks the server operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendSMSAdmin", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendSMSAdmin(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String) As String
        
        ''' <summary>
        ''' Has the same parameter list as SendSMSAdmin and differs from it only by its action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendSMSAdminRegistration", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendSMSAdminRegistration(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String) As String
        
        ''' <summary>
        ''' Sends five strings: the two admin values first, then clientemail, clientsub and
        ''' clientmatter; the order has to match the parameter list because all five share one type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendMailAdminRegistration", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendMailAdminRegistration(ByVal adminsubject As String, ByVal adminmatter As String, ByVal clientemail As String, ByVal clientsub As String, ByVal clientmatter As String) As String
        
        ''' <summary>
        ''' AttFName travels as a repeated element sequence with one entry per name, in array order,
        ''' after the three plain strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendMailWithMultiAttachmentjk", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendMailWithMultiAttachmentjk(ByVal email As String, ByVal Subject As String, ByVal Matter As String, ByVal AttFName() As String) As String
        
        ''' <summary>
        ''' Instead of separate arguments, this takes one UploadFileOnServerjkRequest and returns an
        ''' UploadFileOnServerjkResponse; callers fill the request object's members and read results
        ''' from the response object's members.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UploadFileOnServerjk", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function UploadFileOnServerjk(ByVal request As lannoNo.pmsWebService.UploadFileOnServerjkRequest) As lannoNo.pmsWebService.UploadFileOnServerjkResponse
        
        ''' <summary>
        ''' Sends a string array in the same shape as the AttFName of SendMailWithMultiAttachmentjk
        ''' and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DeleteFileOnServerjk", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function DeleteFileOnServerjk(ByVal AttFName() As String) As String
        
        ''' <summary>
        ''' Returns a String array rebuilt from the reply's repeated elements; the contract fixes no
        ''' length, so callers check for Nothing and for the count before indexing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mailCredentialjk", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mailCredentialjk(ByVal CredentialFileName As String) As String()
        
        ''' <summary>
        ''' Sends one string and gets back a DataTable whose shape arrives with it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Get_Productjk", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function Get_Productjk(ByVal ptype As String) As System.Data.DataTable
        
        ''' <summary>
        ''' CurDate is a string, so whatever date format the service expects has to be produced by
        ''' the caller; CheckRegistrationValidity is serialized as an XML boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ValidateSmsActivationService", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ValidateSmsActivationService(ByVal PartyReg As String, ByVal CurDate As String, ByVal CheckRegistrationValidity As Boolean) As String
        
        ''' <summary>
        ''' Takes no arguments and returns a String array read from the reply; as with
        ''' mailCredentialjk, its length is not fixed by the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/AutoUpdaterCredentialjk", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function AutoUpdaterCredentialjk() As String()
        
        ''' <summary>
        ''' Ten positional strings make up the request; because every one is typed String, including
        ''' rSMTPPOrt and rSSL, numeric or flag values must be turned into text before the call, and
        ''' a misplaced argument still compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendMailForSMSUtl", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendMailForSMSUtl(ByVal rEmailFrom As String, ByVal rEmailTo As String, ByVal rSubject As String, ByVal rMatter As String, ByVal rFooter As String, ByVal rAttFilename As String, ByVal rPassword As String, ByVal rSMTPPOrt As String, ByVal rSMTPServer As String, ByVal rSSL As String) As String
        
        ''' <summary>
        ''' Sends rFileName and then rRegNo, and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/jkRemoveFileOnPMSCloud", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function jkRemoveFileOnPMSCloud(ByVal rFileName As String, ByVal rRegNo As String) As String
        
        ''' <summary>
        ''' Takes no arguments and reads a single string from the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/pmsReturnDesktopMailCredential", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function pmsReturnDesktopMailCredential() As String
        
        ''' <summary>
        ''' Uses the same request/response wrapper pattern as UploadFileOnServerjk, with its own
        ''' asUploadPartialFileOnServer types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadPartialFileOnServer", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadPartialFileOnServer(ByVal request As lannoNo.pmsWebService.asUploadPartialFileOnServerRequest) As lannoNo.pmsWebService.asUploadPartialFileOnServerResponse
        
        ''' <summary>
        ''' CurrentDatejk is ByRef, so WCF sends it in the request and also reads it back from the
        ''' reply, which overwrites the caller's variable with the value the service returns for it;
        ''' the other two arguments are one-way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_WSCheckpmsdriveServices", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_WSCheckpmsdriveServices(ByVal PartyRegjk As String, ByRef CurrentDatejk As String, ByVal asCheckRegistrationValidity As Boolean) As String
        
        ''' <summary>
        ''' Sends asPartyReg and Pwd as plain strings and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_WSChangepmsdrivePwd", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_WSChangepmsdrivePwd(ByVal asPartyReg As String, ByVal Pwd As String) As String
        
        ''' <summary>
        ''' The Integer pVal sits between the two strings; the contract does not limit its value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_WSPasswordProtectionUpdate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_WSPasswordProtectionUpdate(ByVal asPartyReg As String, ByVal pVal As Integer, ByVal pwd As String) As String
        
        ''' <summary>
        ''' Subject and Matter are followed by five Booleans; because the flags share one type,
        ''' swapping two of them still compiles and addresses the wrong recipients, so callers must
        ''' keep the declared order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_SendCustomMail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_SendCustomMail(ByVal Subject As String, ByVal Matter As String, ByVal MailtoGEN As Boolean, ByVal MailtoDEV As Boolean, ByVal MailtoSER As Boolean, ByVal MailtoADM As Boolean, ByVal MailtoAC As Boolean) As String
        
        ''' <summary>
        ''' Takes no arguments and returns one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReadBillOnCloudLocation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReadBillOnCloudLocation() As String
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asCheckBillOnCloudActivation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asCheckBillOnCloudActivation(ByVal asPartyReg As String) As String
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with its own asUploadEcommerceFileOnServer
        ''' types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadEcommerceFileOnServer", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadEcommerceFileOnServer(ByVal request As lannoNo.pmsWebService.asUploadEcommerceFileOnServerRequest) As lannoNo.pmsWebService.asUploadEcommerceFileOnServerResponse
        
        ''' <summary>
        ''' Sends eight strings in a fixed order; FieldsNameToInsert and FieldValueToInsert sit next
        ''' to each other, so swapping them compiles without warning and sends names and values in
        ''' each other's places.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUpdateEcommerceData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUpdateEcommerceData(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String) As String
        
        ''' <summary>
        ''' Takes no arguments and returns one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetEcommDataUploadPath", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetEcommDataUploadPath() As String
        
        ''' <summary>
        ''' Has its own action and its own request and response types, separate from
        ''' asUploadEcommerceProductImagesOnServer; the two wrapper pairs cannot be used in place of
        ''' each other even where their members look alike.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadEcommerceProductImagesOnServer_230621", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadEcommerceProductImagesOnServer_230621(ByVal request As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Request) As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServer_230621Response
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with types distinct from those of the _230621
        ''' member above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadEcommerceProductImagesOnServer", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadEcommerceProductImagesOnServer(ByVal request As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerRequest) As lannoNo.pmsWebService.asUploadEcommerceProductImagesOnServerResponse
        
        ''' <summary>
        ''' Takes no arguments; the DataTable's schema comes from the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetEcommTableList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetEcommTableList() As System.Data.DataTable
        
        ''' <summary>
        ''' Sends one string and reads back one string; the next two members have the same
        ''' single-string signature, so the member chosen is the only thing that selects the server
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SafexPaymentFromOtherLoacation_DataWithTextOnly", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SafexPaymentFromOtherLoacation_DataWithTextOnly(ByVal Data As String) As String
        
        ''' <summary>
        ''' Has the same signature as the other two SafexPaymentFromOtherLoacation members and is
        ''' routed by its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End(ByVal Data As String) As String
        
        ''' <summary>
        ''' Has the same single-string signature again, with a third distinct action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear(ByVal Data As String) As String
        
        ''' <summary>
        ''' Sends Subject and BodyText and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendMailElection", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendMailElection(ByVal Subject As String, ByVal BodyText As String) As String
        
        ''' <summary>
        ''' Attachement is a single string, not the string array that SendMailWithMultiAttachmentjk
        ''' takes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendMailWithAtt_Centralized", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function SendMailWithAtt_Centralized(ByVal Subject As String, ByVal BodyText As String, ByVal Attachement As String) As String
        
        ''' <summary>
        ''' Returns a DataSet, which can hold several tables read with their schema; FromDate and
        ''' ToDate are strings, so their date format is whatever text the caller sends.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEcomOrder", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetEcomOrder(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Sends RegNo, OrderID and OperatorName as three strings and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UpdateDownloadStatusEcomOrder", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function UpdateDownloadStatusEcomOrder(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String) As String
        
        ''' <summary>
        ''' Sends RegNo and CompanyName and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CheckCompanyNameEcomOrder", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function CheckCompanyNameEcomOrder(ByVal RegNo As String, ByVal CompanyName As String) As String
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetOrderDatabaseName", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetOrderDatabaseName(ByVal RegNo As String) As String
        
        ''' <summary>
        ''' Returns a DataSet like GetEcomOrder, but without the Filter argument; the dates are
        ''' again passed as strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetOnlineReceipt", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetOnlineReceipt(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Has the same RegNo and Mno signature as UpdateMoneyWithDownloadStatus, so only the
        ''' member called separates the two operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DeletedDownloadedOnlineReceipt", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function DeletedDownloadedOnlineReceipt(ByVal RegNo As String, ByVal Mno As String) As String
        
        ''' <summary>
        ''' Has the same two-string signature as DeletedDownloadedOnlineReceipt, with its own
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UpdateMoneyWithDownloadStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function UpdateMoneyWithDownloadStatus(ByVal RegNo As String, ByVal Mno As String) As String
        
        ''' <summary>
        ''' Sends one string; the _G060521 member below has the identical signature and its own
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asCheckAndCreateDatabaseForOrderApp", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asCheckAndCreateDatabaseForOrderApp(ByVal RegNo As String) As String
        
        ''' <summary>
        ''' Has the same single-string signature as asCheckAndCreateDatabaseForOrderApp and is
        ''' routed separately by its action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asCheckAndCreateDatabaseForOrderApp_G060521", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asCheckAndCreateDatabaseForOrderApp_G060521(ByVal RegNo As String) As String
        
        ''' <summary>
        ''' The DataTable is written with its schema and rows, and a DataTable without a TableName
        ''' cannot be serialized, so callers must name it before the call; the reply is read as an
        ''' Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asCompareAndCreateNewFieldsInTables", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asCompareAndCreateNewFieldsInTables(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String) As Integer
        
        ''' <summary>
        ''' Takes no arguments and returns one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetNoReplyCredentials", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetNoReplyCredentials() As String
        
        ''' <summary>
        ''' Sends LicNo and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLicenseWiseConnectionString", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetLicenseWiseConnectionString(ByVal LicNo As String) As String
        
        ''' <summary>
        ''' Sends no data and reads back one string, so a call exercises only the binding and
        ''' endpoint settings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HelloWorld", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function HelloWorld() As String
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSGetRemainingSMS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSGetRemainingSMS(ByVal asPartyReg As String) As String
        
        ''' <summary>
        ''' The Integer, string, string, Boolean parameter list is shared by all four
        ''' asWSCheckServices members, so the compiler cannot catch a call made to the wrong one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSCheckServices_G290515", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSCheckServices_G290515(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
        
        ''' <summary>
        ''' Has the same four-parameter signature as the _G290515 member and is routed by its own
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSCheckServices", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSCheckServices(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
        
        ''' <summary>
        ''' Has the same signature again, with a separate action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSCheckServices_G05042019", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSCheckServices_G05042019(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
        
        ''' <summary>
        ''' Has the same signature again; asCurrentDate stays a string, so its date format is set by
        ''' the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSCheckServices_G180914", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSCheckServices_G180914(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
        
        ''' <summary>
        ''' Four strings are shared with asWSSendClientSMS, asWSSendClientSMSPROMOTIONAL and
        ''' asWSSendClientSMS_NEW; only the action separates these operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSSendClientSMS_030715", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSSendClientSMS_030715(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
        
        ''' <summary>
        ''' Has the same four-string signature as asWSSendClientSMS_030715.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSSendClientSMS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSSendClientSMS(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
        
        ''' <summary>
        ''' Has the same four-string signature, with its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSSendClientSMSPROMOTIONAL", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSSendClientSMSPROMOTIONAL(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
        
        ''' <summary>
        ''' Takes no arguments and returns one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSGetOnlineSMSLink", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSGetOnlineSMSLink() As String
        
        ''' <summary>
        ''' Sends two strings, including a date held as text, and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnMessageForClient", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnMessageForClient(ByVal asProductId As String, ByVal asDate As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReadValidSMSGatewayLink", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReadValidSMSGatewayLink(ByVal filename As String) As String
        
        ''' <summary>
        ''' Has the same signature as mpSendSMSAndMailFromClient: two strings followed by an Integer
        ''' sendSMS.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpSendSMSAndMailFromClient_Old", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpSendSMSAndMailFromClient_Old(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer) As String
        
        ''' <summary>
        ''' Has the same signature as the _Old member above; the action decides which server
        ''' operation runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpSendSMSAndMailFromClient", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpSendSMSAndMailFromClient(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer) As String
        
        ''' <summary>
        ''' Sends id and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnOneSMSAllotmentDetail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnOneSMSAllotmentDetail(ByVal id As String) As String
        
        ''' <summary>
        ''' An Object result is typed from the xsi:type in the reply, so its runtime type is
        ''' whatever the service declares; callers must cast it, and with Option Strict Off a wrong
        ''' assumption shows up only at run time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnAllSMSAllotmentDetail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnAllSMSAllotmentDetail(ByVal id As String) As Object
        
        ''' <summary>
        ''' Like mpReturnAllSMSAllotmentDetail, this returns Object, and callers convert the value
        ''' according to the type that actually arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTotalNoOfSmsRemain", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTotalNoOfSmsRemain(ByVal id As String) As Object
        
        ''' <summary>
        ''' Has the same id-to-Object signature as the members around it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTotalNoOfSmsUsed", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTotalNoOfSmsUsed(ByVal id As String) As Object
        
        ''' <summary>
        ''' Has the same id-to-Object signature; the reply's declared type decides the runtime type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTotalNoOfSmsAllocated", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTotalNoOfSmsAllocated(ByVal id As String) As Object
        
        ''' <summary>
        ''' Has the same id-to-Object signature, the last of this group.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTotalNoOfSmsConsumed", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTotalNoOfSmsConsumed(ByVal id As String) As Object
        
        ''' <summary>
        ''' Takes no arguments and returns one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetFileUploadInformationForDesktop", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetFileUploadInformationForDesktop() As String
        
        ''' <summary>
        ''' Sends four strings and returns Object, which is typed from the reply as in the members
        ''' above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asSendMailFromClient", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asSendMailFromClient(ByVal Subject As String, ByVal Matter As String, ByVal ClientEmailId As String, ByVal PartyName As String) As Object
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with asUploadFileOnServer types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadFileOnServer", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadFileOnServer(ByVal request As lannoNo.pmsWebService.asUploadFileOnServerRequest) As lannoNo.pmsWebService.asUploadFileOnServerResponse
        
        ''' <summary>
        ''' Sends mobile and smstext and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asSendSMSFromClientInvoices", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asSendSMSFromClientInvoices(ByVal mobile As String, ByVal smstext As String) As String
        
        ''' <summary>
        ''' Takes no arguments; the reply is read as an Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetMaxLimitOFSMSForCPanel", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetMaxLimitOFSMSForCPanel() As Integer
        
        ''' <summary>
        ''' Although this is a Sub, it is not one-way, so the call still waits for an empty reply,
        ''' and a fault from the service surfaces as an exception to the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asSaveSMSHistory", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Sub asSaveSMSHistory(ByVal RegNo As String, ByVal MobileNo As String, ByVal SMSText As String, ByVal SMSFrom As String, ByVal FromComputer As String, ByVal OperatorName As String)
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpCheckDuplicateLicence", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpCheckDuplicateLicence(ByVal licenno As String) As String
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpCheckDuplicateUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpCheckDuplicateUser(ByVal userid As String) As String
        
        ''' <summary>
        ''' The parameter types are mixed: two Integers, a Long and two Date values written as
        ''' xs:dateTime, so each Date's Kind (local, UTC or unspecified) changes the offset written
        ''' into the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetClientsSMSDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetClientsSMSDetails(ByVal id As String, ByVal asReturnType As Integer, ByVal NoOfSMSHistory As Long, ByVal asOrderBy As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As System.Data.DataTable
        
        ''' <summary>
        ''' Sends clientsno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnCurrentAllowment", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnCurrentAllowment(ByVal clientsno As String) As String
        
        ''' <summary>
        ''' Like asSaveSMSHistory, this Sub waits for a reply because the operation is not one-way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asSaveSMSDataIfSMSSent", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Sub asSaveSMSDataIfSMSSent(ByVal asPartyReg As String)
        
        ''' <summary>
        ''' Has the same four-string signature as the other asWSSendClientSMS members.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asWSSendClientSMS_NEW", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asWSSendClientSMS_NEW(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with asUploadFileOnPMSCLOUD types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadFileOnPMSCLOUD", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadFileOnPMSCLOUD(ByVal request As lannoNo.pmsWebService.asUploadFileOnPMSCLOUDRequest) As lannoNo.pmsWebService.asUploadFileOnPMSCLOUDResponse
        
        ''' <summary>
        ''' Takes no arguments; the DataTable arrives with its schema.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnRegistrationListFromPMSCloud", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnRegistrationListFromPMSCloud() As System.Data.DataTable
        
        ''' <summary>
        ''' Sends asRegNo and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnRegistrationWiseFiles", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnRegistrationWiseFiles(ByVal asRegNo As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Takes no arguments and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnRegistrationAllWiseFiles", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnRegistrationAllWiseFiles() As System.Data.DataTable
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with asUploadBillsOnCloud types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadBillsOnCloud", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadBillsOnCloud(ByVal request As lannoNo.pmsWebService.asUploadBillsOnCloudRequest) As lannoNo.pmsWebService.asUploadBillsOnCloudResponse
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with asUploadPartialFileOnPMSCLOUD types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asUploadPartialFileOnPMSCLOUD", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asUploadPartialFileOnPMSCLOUD(ByVal request As lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDRequest) As lannoNo.pmsWebService.asUploadPartialFileOnPMSCLOUDResponse
        
        ''' <summary>
        ''' Has the same two-string signature as the _MultiReg member below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnListOfFileToRestore", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnListOfFileToRestore(ByVal asRegNo As String, ByVal asFilePrefix As String) As String
        
        ''' <summary>
        ''' Has the same signature as asReturnListOfFileToRestore and is routed by its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnListOfFileToRestore_MultiReg", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnListOfFileToRestore_MultiReg(ByVal asRegNo As String, ByVal asFilePrefix As String) As String
        
        ''' <summary>
        ''' Sends licno and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_ReadCloudInfoData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_ReadCloudInfoData(ByVal licno As String) As System.Data.DataTable
        
        ''' <summary>
        ''' The DataTable sent needs a TableName to serialize, and the DataTable returned is a new
        ''' instance built from the reply, so changes to it do not reach the table that was passed
        ''' in.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/JK_WriteCloudInfoData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function JK_WriteCloudInfoData(ByVal licno As String, ByVal dtr As System.Data.DataTable) As System.Data.DataTable
        
        ''' <summary>
        ''' The reply is read as an XML boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asValidateGUIDFromSeverWithClientEnd", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asValidateGUIDFromSeverWithClientEnd(ByVal asLicNo As String, ByVal asGUID As String) As Boolean
        
        ''' <summary>
        ''' The two Integers asType and asWhatToReturn follow the key string; the contract puts no
        ''' range on either.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asReturnValues", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asReturnValues(ByVal asLicenseNoORGUIDNo As String, ByVal asType As Integer, ByVal asWhatToReturn As Integer) As String
        
        ''' <summary>
        ''' Sends prjtype and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnLinkAndFileNameAccordintToPrjType", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnLinkAndFileNameAccordintToPrjType(ByVal prjtype As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Sends licno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpCheckLicenceAndReturnPRjType", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpCheckLicenceAndReturnPRjType(ByVal licno As String) As String
        
        ''' <summary>
        ''' Sends clientsno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnSMSAllot", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnSMSAllot(ByVal clientsno As String) As String
        
        ''' <summary>
        ''' Sends one string and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnEcomWebsite", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnEcomWebsite(ByVal mpLicenseNoORGUIDNo As String) As String
        
        ''' <summary>
        ''' Sends five strings in a fixed order; all share one type, so the order is the only
        ''' safeguard.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetOTP", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetOTP(ByVal asPartyReg As String, ByVal asVerificationCode As String, ByVal asSituationForOTP As String, ByVal asComputerName As String, ByVal asSourceOperator As String) As String
        
        ''' <summary>
        ''' Sends eight strings; verdatetime is text, so its format is set by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asSaveOTPLog", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asSaveOTPLog(ByVal UserName As String, ByVal FirmName As String, ByVal LICNo As String, ByVal asVerificationCode As String, ByVal GeneratedOTP As String, ByVal ComputerName As String, ByVal RequestSource As String, ByVal verdatetime As String) As String
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with dmUploadXMLFileToWeb types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmUploadXMLFileToWeb", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmUploadXMLFileToWeb(ByVal request As lannoNo.pmsWebService.dmUploadXMLFileToWebRequest) As lannoNo.pmsWebService.dmUploadXMLFileToWebResponse
        
        ''' <summary>
        ''' Here licNo comes last, after flName and tableName, whereas the mpReturnTableDetails
        ''' members put licno first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmSaveStockXmlToDBfile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmSaveStockXmlToDBfile(ByVal flName As String, ByVal tableName As String, ByVal licNo As String) As String
        
        ''' <summary>
        ''' Sends filename first and licNo second.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmChangeFlagForDeletedInvoices", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmChangeFlagForDeletedInvoices(ByVal filename As String, ByVal licNo As String) As String
        
        ''' <summary>
        ''' Sends licno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmGetBillSetName", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmGetBillSetName(ByVal licno As String) As String
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with dmDownloadBillSettingPmsw types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmDownloadBillSettingPmsw", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmDownloadBillSettingPmsw(ByVal request As lannoNo.pmsWebService.dmDownloadBillSettingPmswRequest) As lannoNo.pmsWebService.dmDownloadBillSettingPmswResponse
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with dmAutoDownloadXmlFileToWnd types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmAutoDownloadXmlFileToWnd", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmAutoDownloadXmlFileToWnd(ByVal request As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndRequest) As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWndResponse
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with types separate from those of
        ''' dmAutoDownloadXmlFileToWnd.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmAutoDownloadXmlFileToWnd_Money", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmAutoDownloadXmlFileToWnd_Money(ByVal request As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyRequest) As lannoNo.pmsWebService.dmAutoDownloadXmlFileToWnd_MoneyResponse
        
        ''' <summary>
        ''' Heads the licno, tablename family that the following mpReturnTableDetails members share;
        ''' each one has its own action and returns one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetails(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsMoney", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsMoney(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsPurchase", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsPurchase(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsTransferin", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsTransferin(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsTransferout", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsTransferout(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsJournal", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsJournal(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsVoucher", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsVoucher(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsCredit", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsCredit(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsDebit", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsDebit(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsStock", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsStock(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsParty", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsParty(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsProduct", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsProduct(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsOperator", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsOperator(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature as the mpReturnTableDetails family.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpMoveFileToProcessAfterDownload", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpMoveFileToProcessAfterDownload(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Sends licno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpGetAdminAppPermission", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpGetAdminAppPermission(ByVal licno As String) As String
        
        ''' <summary>
        ''' orddetail and orddetail_ differ only by a trailing underscore and are both strings, so
        ''' mixing them up compiles silently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadOrderToXML", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadOrderToXML(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
        
        ''' <summary>
        ''' Adds constr between licno and the two order strings, which moves both order arguments
        ''' one position later than in mpUploadOrderToXML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadOrderToDatabase", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadOrderToDatabase(ByVal licno As String, ByVal constr As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
        
        ''' <summary>
        ''' Sends licno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpConstr", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpConstr(ByVal licno As String) As String
        
        ''' <summary>
        ''' Has the same licno, tablename signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsGroup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsGroup(ByVal licno As String, ByVal tablename As String) As String
        
        ''' <summary>
        ''' Adds filename as a third string after tablename.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsFromXMl", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsFromXMl(ByVal licno As String, ByVal tablename As String, ByVal filename As String) As String
        
        ''' <summary>
        ''' Has the same three-string order as mpReturnTableDetailsFromXMl.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsSalesOperator", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsSalesOperator(ByVal licno As String, ByVal tablename As String, ByVal filename As String) As String
        
        ''' <summary>
        ''' The Integer fxfilename is third; mpMoveFileToProcessAfterDlndOrdapp has the identical
        ''' signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpMoveFileToProcessAfterDlnd", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpMoveFileToProcessAfterDlnd(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer) As String
        
        ''' <summary>
        ''' Has the same signature as mpMoveFileToProcessAfterDlnd and is routed by its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpMoveFileToProcessAfterDlndOrdapp", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpMoveFileToProcessAfterDlndOrdapp(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer) As String
        
        ''' <summary>
        ''' Sends licno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnCompanyDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnCompanyDetails(ByVal licno As String) As String
        
        ''' <summary>
        ''' Adds an Integer stind after licno and tablename, a pattern shared by the three Oth
        ''' members that follow.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsStockOth", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsStockOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Has the same licno, tablename, stind signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsProductOth", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsProductOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Has the same licno, tablename, stind signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsPartyOth", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsPartyOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Has the same licno, tablename, stind signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsGroupOth", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsGroupOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Has the same three-string signature as mpUploadOrderToXML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadOrderToXMLWithBatch", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadOrderToXMLWithBatch(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
        
        ''' <summary>
        ''' Orders its parameters licno, tablename, filename, stind.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsFromXMlWithName", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsFromXMlWithName(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Puts filename before tablename, the reverse of mpReturnTableDetailsFromXMlWithName, so
        ''' arguments copied between the two calls would swap silently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsAllOth", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsAllOth(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Sends licno and notificationdetail and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpAdminNotificationToXML", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpAdminNotificationToXML(ByVal licno As String, ByVal notificationdetail As String) As String
        
        ''' <summary>
        ''' Has the same three-string signature as mpUploadOrderToXML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpOrderNotificationToXML", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpOrderNotificationToXML(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
        
        ''' <summary>
        ''' Takes no arguments and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmFetchUpdateInfo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmFetchUpdateInfo() As System.Data.DataTable
        
        ''' <summary>
        ''' The DataTable argument must have a TableName set, or it cannot be serialized.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmSetUpdateInfo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmSetUpdateInfo(ByVal dt As System.Data.DataTable) As String
        
        ''' <summary>
        ''' tablename comes before filename here, and a second Integer rtfilename follows stind.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsFromAllOth", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsFromAllOth(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal rtfilename As Integer) As String
        
        ''' <summary>
        ''' Has the same signature as the _051116 member below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadMoneyreciptToXML", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadMoneyreciptToXML(ByVal licno As String, ByVal moneydetail As String) As String
        
        ''' <summary>
        ''' Has the same licno, moneydetail signature as mpUploadMoneyreciptToXML and its own
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadMoneyreciptToXML_051116", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadMoneyreciptToXML_051116(ByVal licno As String, ByVal moneydetail As String) As String
        
        ''' <summary>
        ''' Has the same three-string signature as mpUploadOrderToXML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadOrderToXMLWithBatchAndTaxdiscount", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadOrderToXMLWithBatchAndTaxdiscount(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
        
        ''' <summary>
        ''' Sends licno and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmSaveGstr1Data", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmSaveGstr1Data(ByVal licno As String) As String
        
        ''' <summary>
        ''' Uses the request/response wrapper pattern, with dmUploadGSTFileToWeb types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmUploadGSTFileToWeb", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmUploadGSTFileToWeb(ByVal request As lannoNo.pmsWebService.dmUploadGSTFileToWebRequest) As lannoNo.pmsWebService.dmUploadGSTFileToWebResponse
        
        ''' <summary>
        ''' Has the same single licno signature as dmSaveGstr1Data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dmSaveGstr2Data", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dmSaveGstr2Data(ByVal licno As String) As String
        
        ''' <summary>
        ''' Sends an Integer and then a string, and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/asGetDetailsOfFirmByUniqueNoTag", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function asGetDetailsOfFirmByUniqueNoTag(ByVal asServiceType As Integer, ByVal ValueToCheck As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Returns an Object array in which each element is typed from its xsi:type in the reply,
        ''' so callers must check or cast each entry.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/pmsGetSizeInformationForCloud", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function pmsGetSizeInformationForCloud(ByVal licNo As String) As Object()
        
        ''' <summary>
        ''' Adds an Integer calonscheme after the three strings of
        ''' mpUploadOrderToXMLWithBatchAndTaxdiscount.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadOrderToXMLWithBatchAndTaxdiscountScheme", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadOrderToXMLWithBatchAndTaxdiscountScheme(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer) As String
        
        ''' <summary>
        ''' Has the same signature as mpUploadOrderToXMLWithBatchAndTaxdiscountScheme and is routed
        ''' by its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer) As String
        
        ''' <summary>
        ''' Puts filename before tablename, while the TransactionAutoRefresh members put tablename
        ''' first; since both are strings, the compiler does not catch a swap.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsMasterAutoRefresh", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsMasterAutoRefresh(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Orders its parameters tablename, filename, the opposite of the Master variants, and
        ''' moddatetime remains a string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsTransactionAutoRefresh", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsTransactionAutoRefresh(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Follows the Master order, with filename before tablename.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsOthMasterAutoRefresh", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsOthMasterAutoRefresh(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Follows the Master order, with filename before tablename.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsMasterAutoRefresh1", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsMasterAutoRefresh1(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' Follows the Transaction order, with tablename before filename.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsTransactionAutoRefresh1", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsTransactionAutoRefresh1(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
        
        ''' <summary>
        ''' stind is fourth here, followed by two strings, column and colval.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpReturnTableDetailsTransactionDetailAutoRefresh", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpReturnTableDetailsTransactionDetailAutoRefresh(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal column As String, ByVal colval As String) As String
        
        ''' <summary>
        ''' Sends two strings and reads back a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/pmsGetLicInformation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function pmsGetLicInformation(ByVal mobileno As String, ByVal emailid As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Sends two strings and reads back one string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/pmsUpdateDownlm", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function pmsUpdateDownlm(ByVal sqlforinsert As String, ByVal sqlforUpdate As String) As String
        
        ''' <summary>
        ''' Sends eight strings in a fixed order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpPerformNewRequest", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpPerformNewRequest(ByVal name As String, ByVal mobile As String, ByVal orgname As String, ByVal email As String, ByVal state As String, ByVal place As String, ByVal licno As String, ByVal query As String) As String
        
        ''' <summary>
        ''' Has ten parameters: six strings, then two adjacent Booleans, mainmailenablehtml and
        ''' confmailenablehtml, then two more strings; swapping the Booleans compiles and applies
        ''' each setting to the other mail.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/mpSendMailAdmin1All", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function mpSendMailAdmin1All(ByVal Subject As String, ByVal Matter As String, ByVal Filename As String, ByVal ConfirmationEmailIdToSend As String, ByVal confirmatonSubject As String, ByVal confirmationMatter As String, ByVal mainmailenablehtml As Boolean, ByVal confmailenablehtml As Boolean, ByVal mainmailattFilePath As String, ByVal submailattFilePath As String) As String
    End Interface
    
End Namespace
