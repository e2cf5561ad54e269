' Client proxy for a SOAP web service. Each public function puts its arguments into an object
' array in declaration order, sends it with the inherited Invoke under the named operation, and
' casts element 0 of the reply to the declared return type. Three operations also have event-based
' asynchronous forms: a SendOrPostCallback field, created on first use, routes each completion to
' a private handler, which raises the matching Completed event only when a handler is attached.
' The event-args classes below share one pattern: each keeps the raw results array and exposes
' element 0 through Result, which first rethrows any error or cancellation held by the
' AsyncCompletedEventArgs base. The target address comes from the inherited Url property, which
' must be set before any call is made.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for asynchronous pmsUpdateDownlm calls. It stays Nothing until the
        ''' first Async call creates it, and that call and every later one on this instance reuse
        ''' it.
        ''' </summary>
        Private pmsUpdateDownlmOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for mpPerformNewRequest, created on the first asynchronous call and
        ''' shared by all later ones on this instance.
        ''' </summary>
        Private mpPerformNewRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for mpSendMailAdmin1All, created on first use. Each of the three
        ''' operations keeps its own field so that completions go to the right event.
        ''' </summary>
        Private mpSendMailAdmin1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Event pmsUpdateDownlmCompleted As pmsUpdateDownlmCompletedEventHandler
        
        '''<remarks/>
        Public Event mpPerformNewRequestCompleted As mpPerformNewRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event mpSendMailAdmin1AllCompleted As mpSendMailAdmin1AllCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/pmsUpdateDownlm", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsUpdateDownlm(ByVal sqlforinsert As String, ByVal sqlforUpdate As String) As String
            ' Invoke maps the array to this method's parameters by position, so the two strings
            ' must stay in this order. The call blocks until the response arrives and throws a
            ' SoapException when the service answers with a fault.
            Dim results() As Object = Me.Invoke("pmsUpdateDownlm", New Object() {sqlforinsert, sqlforUpdate})
            ' Element 0 of the reply holds the return value. If the reply carried no value, CType
            ' gives Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsUpdateDownlmAsync(ByVal sqlforinsert As String, ByVal sqlforUpdate As String)
            ' Passes Nothing as userState, so this call cannot later be picked out by CancelAsync.
            Me.pmsUpdateDownlmAsync(sqlforinsert, sqlforUpdate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsUpdateDownlmAsync(ByVal sqlforinsert As String, ByVal sqlforUpdate As String, ByVal userState As Object)
            ' The delegate is built once on demand. Without a lock, two threads racing here would
            ' each assign an equivalent delegate, which leads to the same outcome.
            If (Me.pmsUpdateDownlmOperationCompleted Is Nothing) Then
                Me.pmsUpdateDownlmOperationCompleted = AddressOf Me.OnpmsUpdateDownlmOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is later posted to the synchronization
            ' context current at this call, such as the UI thread of a forms application, and it
            ' carries userState back unchanged.
            Me.InvokeAsync("pmsUpdateDownlm", New Object() {sqlforinsert, sqlforUpdate}, Me.pmsUpdateDownlmOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the posted context. arg is an InvokeCompletedEventArgs passed in as Object.
        ''' </summary>
        Private Sub OnpmsUpdateDownlmOperationCompleted(ByVal arg As Object)
            ' pmsUpdateDownlmCompletedEvent is the hidden delegate field Visual Basic declares for
            ' the event, and it is Nothing while no handler is attached. In that case the outcome
            ' of the call, including any error, is dropped.
            If (Not (Me.pmsUpdateDownlmCompletedEvent) Is Nothing) Then
                ' The cast is safe here because InvokeAsync always hands this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass unchanged into the typed arguments,
                ' with this proxy as sender.
                RaiseEvent pmsUpdateDownlmCompleted(Me, New pmsUpdateDownlmCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpPerformNewRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpPerformNewRequest(ByVal name As String, ByVal mobile As String, ByVal orgname As String, ByVal email As String, ByVal state As String, ByVal place As String, ByVal licno As String, ByVal query As String) As String
            ' Eight strings are passed by position. Swapping two of them, such as mobile and
            ' email, would still compile and run, because both are strings, but each value would
            ' be sent under the other's element name.
            Dim results() As Object = Me.Invoke("mpPerformNewRequest", New Object() {name, mobile, orgname, email, state, place, licno, query})
            ' Element 0 is the service's string reply, returned as is without any parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpPerformNewRequestAsync(ByVal name As String, ByVal mobile As String, ByVal orgname As String, ByVal email As String, ByVal state As String, ByVal place As String, ByVal licno As String, ByVal query As String)
            ' Overload without userState. It forwards Nothing, which leaves the pending call
            ' unmatched for cancellation.
            Me.mpPerformNewRequestAsync(name, mobile, orgname, email, state, place, licno, query, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpPerformNewRequestAsync(ByVal name As String, ByVal mobile As String, ByVal orgname As String, ByVal email As String, ByVal state As String, ByVal place As String, ByVal licno As String, ByVal query As String, ByVal userState As Object)
            ' Same lazy creation as the other operations. The delegate points to
            ' OnmpPerformNewRequestOperationCompleted, so completions of this operation raise only
            ' mpPerformNewRequestCompleted.
            If (Me.mpPerformNewRequestOperationCompleted Is Nothing) Then
                Me.mpPerformNewRequestOperationCompleted = AddressOf Me.OnmpPerformNewRequestOperationCompleted
            End If
            ' The argument array must match the synchronous method's order exactly, since both go
            ' to the same operation name.
            Me.InvokeAsync("mpPerformNewRequest", New Object() {name, mobile, orgname, email, state, place, licno, query}, Me.mpPerformNewRequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called on the captured context once the reply, an error or a cancellation arrives.
        ''' </summary>
        Private Sub OnmpPerformNewRequestOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completion is silently discarded, so a caller that needs
            ' errors must attach a handler before starting the call.
            If (Not (Me.mpPerformNewRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the raw results array, whose element 0 is the reply
                ' string when no error occurred.
                RaiseEvent mpPerformNewRequestCompleted(Me, New mpPerformNewRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpSendMailAdmin1All", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpSendMailAdmin1All(ByVal Subject As String, ByVal Matter As String, ByVal Filename As String, ByVal ConfirmationEmailIdToSend As String, ByVal confirmatonSubject As String, ByVal confirmationMatter As String, ByVal mainmailenablehtml As Boolean, ByVal confmailenablehtml As Boolean, ByVal mainmailattFilePath As String, ByVal submailattFilePath As String) As String
            ' Ten values, two of them Boolean, which serialize as XML true or false. The string
            ' values, including both attachment paths, are sent as text exactly as passed, and the
            ' proxy reads no file itself.
            Dim results() As Object = Me.Invoke("mpSendMailAdmin1All", New Object() {Subject, Matter, Filename, ConfirmationEmailIdToSend, confirmatonSubject, confirmationMatter, mainmailenablehtml, confmailenablehtml, mainmailattFilePath, submailattFilePath})
            ' The reply string is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpSendMailAdmin1AllAsync(ByVal Subject As String, ByVal Matter As String, ByVal Filename As String, ByVal ConfirmationEmailIdToSend As String, ByVal confirmatonSubject As String, ByVal confirmationMatter As String, ByVal mainmailenablehtml As Boolean, ByVal confmailenablehtml As Boolean, ByVal mainmailattFilePath As String, ByVal submailattFilePath As String)
            ' Forwards all ten values plus a Nothing userState.
            Me.mpSendMailAdmin1AllAsync(Subject, Matter, Filename, ConfirmationEmailIdToSend, confirmatonSubject, confirmationMatter, mainmailenablehtml, confmailenablehtml, mainmailattFilePath, submailattFilePath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpSendMailAdmin1AllAsync(ByVal Subject As String, ByVal Matter As String, ByVal Filename As String, ByVal ConfirmationEmailIdToSend As String, ByVal confirmatonSubject As String, ByVal confirmationMatter As String, ByVal mainmailenablehtml As Boolean, ByVal confmailenablehtml As Boolean, ByVal mainmailattFilePath As String, ByVal submailattFilePath As String, ByVal userState As Object)
            ' The first asynchronous call to this operation creates the delegate, and later calls
            ' reuse it.
            If (Me.mpSendMailAdmin1AllOperationCompleted Is Nothing) Then
                Me.mpSendMailAdmin1AllOperationCompleted = AddressOf Me.OnmpSendMailAdmin1AllOperationCompleted
            End If
            ' Uses the same ten positional values as the synchronous form, plus the completion
            ' delegate and the caller's userState.
            Me.InvokeAsync("mpSendMailAdmin1All", New Object() {Subject, Matter, Filename, ConfirmationEmailIdToSend, confirmatonSubject, confirmationMatter, mainmailenablehtml, confmailenablehtml, mainmailattFilePath, submailattFilePath}, Me.mpSendMailAdmin1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the mpSendMailAdmin1All request finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OnmpSendMailAdmin1AllOperationCompleted(ByVal arg As Object)
            ' Checks the hidden event field. Raising is skipped when nobody listens.
            If (Not (Me.mpSendMailAdmin1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along rather than thrown here, so failures
                ' surface only to handlers that inspect them.
                RaiseEvent mpSendMailAdmin1AllCompleted(Me, New mpSendMailAdmin1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base CancelAsync is protected, and this public Shadows member exposes it. Only a
            ' pending call that was started with this same userState object can be matched, so
            ' calls started through the overloads without userState cannot be cancelled this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string return False before the Uri constructor, which would
            ' throw on either.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed url makes this constructor throw UriFormatException instead
            ' of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When no port is written, Port reports the scheme's default, 80 for http or 443 for
            ' https, so such addresses fail this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetEcommerceUploadCapabilities", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetEcommerceUploadCapabilities() As String
            ' New Object(-1) {} is a zero-length array, because the upper bound -1 leaves no
            ' elements. This operation takes no parameters.
            Dim results() As Object = Me.Invoke("asGetEcommerceUploadCapabilities", New Object(-1) {})
            ' Element 0 is the service's reply string, returned without parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asIssueEcommerceUploadToken", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asIssueEcommerceUploadToken(ByVal RegNo As String, ByVal Action As String, ByVal Resource As String, ByVal PayloadSha256 As String) As String
            ' PayloadSha256 is sent exactly as passed. The proxy neither computes nor checks any
            ' hash, so the caller is responsible for its content.
            Dim results() As Object = Me.Invoke("asIssueEcommerceUploadToken", New Object() {RegNo, Action, Resource, PayloadSha256})
            ' The returned string is handed back raw, and reading it is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceFileOnServerV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceFileOnServerV2(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal TotalLength As Long, ByVal asRegNo As String, ByVal sha256 As String, ByVal authorizationToken As String) As String
            ' buffer is carried base64-encoded inside the XML body, which makes the request about
            ' a third larger: a 3,000-byte buffer becomes 4,000 characters. Offset and TotalLength
            ' are Long, so they can hold values beyond Integer's limit of 2,147,483,647.
            Dim results() As Object = Me.Invoke("asUploadEcommerceFileOnServerV2", New Object() {asFileName, buffer, Offset, TotalLength, asRegNo, sha256, authorizationToken})
            ' Element 0 is the reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asCompareNonUploadableTenantSchema", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asCompareNonUploadableTenantSchema(ByVal RegNo As String) As String
            ' A single string argument, sent under the operation's one parameter.
            Dim results() As Object = Me.Invoke("asCompareNonUploadableTenantSchema", New Object() {RegNo})
            ' Returns the reply string unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asListNonUploadableTenantBackupTables", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asListNonUploadableTenantBackupTables(ByVal RegNo As String, ByVal authorizationToken As String) As System.Data.DataTable
            ' The response carries a DataTable that the serializer rebuilds from the schema and
            ' rows in the reply.
            Dim results() As Object = Me.Invoke("asListNonUploadableTenantBackupTables", New Object() {RegNo, authorizationToken})
            ' CType only casts the value, so a missing table comes back as Nothing rather than as
            ' an empty table.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asDownloadNonUploadableTenantTableBackup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asDownloadNonUploadableTenantTableBackup(ByVal RegNo As String, ByVal schemaName As String, ByVal tableName As String, ByVal authorizationToken As String) As Byte()
            ' Four strings are passed by position. schemaName and tableName are sent as given, and
            ' any quoting or checking of them is left to the service.
            Dim results() As Object = Me.Invoke("asDownloadNonUploadableTenantTableBackup", New Object() {RegNo, schemaName, tableName, authorizationToken})
            ' The Byte() reply arrives base64 and is decoded before this cast, so the whole backup
            ' is held in memory at once.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asRepairNonUploadableTenantSchema", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asRepairNonUploadableTenantSchema(ByVal RegNo As String, ByVal backupManifestSha256 As String, ByVal authorizationToken As String) As String
            ' backupManifestSha256 is passed through as given, with no hashing done here.
            Dim results() As Object = Me.Invoke("asRepairNonUploadableTenantSchema", New Object() {RegNo, backupManifestSha256, authorizationToken})
            ' Returns the reply string as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetEcommerceProductImageInventory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetEcommerceProductImageInventory(ByVal asRegNo As String, ByVal authorizationToken As String) As String
            ' Two strings, registration value first and token second, matching the operation's
            ' parameter order.
            Dim results() As Object = Me.Invoke("asGetEcommerceProductImageInventory", New Object() {asRegNo, authorizationToken})
            ' The inventory comes back as a single string, which the proxy does not parse.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asDownloadEcommerceProductImage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asDownloadEcommerceProductImage(ByVal asFileName As String, ByVal asRegNo As String, ByVal sha256 As String, ByVal authorizationToken As String) As Byte()
            ' The sha256 argument goes out unchanged alongside the file name, the registration
            ' value and the token.
            Dim results() As Object = Me.Invoke("asDownloadEcommerceProductImage", New Object() {asFileName, asRegNo, sha256, authorizationToken})
            ' The image bytes are decoded from base64 by the serializer. A reply with no content
            ' gives Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetEcommerceProductImageInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetEcommerceProductImageInfo(ByVal asFileName As String, ByVal asRegNo As String, ByVal authorizationToken As String) As String
            ' Three strings are passed by position, with no binary payload, so the request stays
            ' small.
            Dim results() As Object = Me.Invoke("asGetEcommerceProductImageInfo", New Object() {asFileName, asRegNo, authorizationToken})
            ' The reply string is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetEcommerceUploadDataAudit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetEcommerceUploadDataAudit(ByVal asRegNo As String, ByVal tableName As String, ByVal fieldNames As String, ByVal authorizationToken As String) As String
            ' fieldNames is one string, and any separator inside it is only meaningful to the
            ' service. The proxy sends it whole.
            Dim results() As Object = Me.Invoke("asGetEcommerceUploadDataAudit", New Object() {asRegNo, tableName, fieldNames, authorizationToken})
            ' Element 0 is the reply string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceProductImageWhole", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceProductImageWhole(ByVal asFileName As String, ByVal buffer() As Byte, ByVal asRegNo As String, ByVal sha256 As String, ByVal clientLastWriteUtcTicks As Long, ByVal authorizationToken As String) As String
            ' Sends the whole image in one request, unlike the chunk variant below, which also
            ' carries offset and totalLength. clientLastWriteUtcTicks is a Long passed through
            ' untouched.
            Dim results() As Object = Me.Invoke("asUploadEcommerceProductImageWhole", New Object() {asFileName, buffer, asRegNo, sha256, clientLastWriteUtcTicks, authorizationToken})
            ' The reply string is returned as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceProductImageChunkV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceProductImageChunkV2(ByVal asFileName As String, ByVal buffer() As Byte, ByVal offset As Long, ByVal totalLength As Long, ByVal asRegNo As String, ByVal sha256 As String, ByVal clientLastWriteUtcTicks As Long, ByVal authorizationToken As String) As String
            ' Same layout as the whole-image call, with offset and totalLength inserted after
            ' buffer. Each chunk is again base64-encoded in the body.
            Dim results() As Object = Me.Invoke("asUploadEcommerceProductImageChunkV2", New Object() {asFileName, buffer, offset, totalLength, asRegNo, sha256, clientLastWriteUtcTicks, authorizationToken})
            ' Returns the reply string for this chunk.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUpdateEcommerceTableAtomic", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUpdateEcommerceTableAtomic(ByVal RegNo As String, ByVal asFileNames As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String, ByVal ReplaceExistingData As Boolean, ByVal AllowSchemaRecovery As Boolean, ByVal payloadSha256 As String, ByVal authorizationToken As String) As String
            ' Twelve arguments: ten strings, with two Booleans at positions nine and ten. Invoke
            ' maps values by position, so the order must match the parameter list, and a mix-up
            ' between string fields would not be caught here.
            Dim results() As Object = Me.Invoke("asUpdateEcommerceTableAtomic", New Object() {RegNo, asFileNames, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno, ReplaceExistingData, AllowSchemaRecovery, payloadSha256, authorizationToken})
            ' Element 0 is the service's string reply.
            Return CType(results(0),String)
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpWriteToTextFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the raw results array from the completed call. Element 0 is the reply, and it is
        ''' read only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments, and handlers receive
        ''' them ready-made.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, the cancelled flag and userState, which feed
            ' Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array itself, not a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException that wraps Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, so element 0 is read only after
                ' a successful call.
                Me.RaiseExceptionIfNecessary
                ' Cast to String. A reply without a value gives Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpUpdateExtraInfoMobCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the completed call, kept as the untyped array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four values the other completion classes take, in the same order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept for the Result getter below.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This guard runs before indexing, so a failed call whose results array may be
                ' Nothing never reaches the index below.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpUpdateExtraInfoEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array kept until Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside this assembly from the values an InvokeCompletedEventArgs supplies.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A stored error or cancellation is rethrown here on every read of Result, not
                ' only the first.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpUpdateExtraInfoLicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the untyped results of the call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The exception, cancelled flag and userState go to the base class, which exposes them
            ' to handlers.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Handlers should check Error or Cancelled before reading Result, because this
                ' line throws in either case.
                Me.RaiseExceptionIfNecessary
                ' The string reply sits at index 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpUpdateExtraInfoMobEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array as delivered by the asynchronous call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor only stores values, and reading them is deferred to Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a failure or cancellation before any cast is tried.
                Me.RaiseExceptionIfNecessary
                ' Index 0 cast to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the completed call's return values.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same signature as every other completion class here, which keeps their construction
        ''' uniform.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Because of this guard, a failed send surfaces as an exception when Result is
                ' read, not when the event fires.
                Me.RaiseExceptionIfNecessary
                ' Returns the reply string at index 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpSendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped array of the call's results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend access limits creation to this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation produces an InvalidOperationException here rather than a Nothing
                ' result.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpSendSMSAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the results returned by the call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives results, exception, cancelled flag and userState in that order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Any captured exception comes back wrapped, and its InnerException holds the
                ' original failure.
                Me.RaiseExceptionIfNecessary
                ' Returns the first result as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpOpActiveAndOtpStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array from the completed call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passes error state to the base and keeps results locally.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, before touching the array.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the string reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class mpOpActiveStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results held for Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor does no validation, and a Nothing array is only a problem once Result
        ''' indexes it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against reading results from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class JK_pmsGetInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results, whose first element is a DataTable here rather than a string.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-part constructor as the string-returning classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                ' Throws on error or cancellation before the table is cast.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to DataTable. This is the only completion class here whose
                ' Result is not a String, and a missing table comes back as Nothing.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSAdminCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the completed call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array and forwards the error state to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a stored failure, wrapped, when Result is read.
                Me.RaiseExceptionIfNecessary
                ' First element returned as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSAdminRegistrationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped results array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by assembly code when the asynchronous call completes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Cancelled or failed calls throw here instead of returning a value.
                Me.RaiseExceptionIfNecessary
                ' Reply string at index 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMailAdminRegistrationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the completed call's return values.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores results and passes the rest of the state to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Prevents reading results after an error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Element 0 as String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMailWithMultiAttachmentjkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array from the call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The same constructor shape as the other classes, assembly-only.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for errors and cancellations before the index below.
                Me.RaiseExceptionIfNecessary
                ' Returns the reply string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UploadFileOnServerjkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the upload call's results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Forwards exception, cancelled flag and userState to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A failed upload surfaces here as a wrapped exception.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the reply string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DeleteFileOnServerjkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array kept for Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Assembly-only constructor that keeps the array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows any error or cancellation stored by the base class.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String, or Nothing if the reply had no value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
