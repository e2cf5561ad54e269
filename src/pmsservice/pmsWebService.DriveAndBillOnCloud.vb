' Wraps calls to a remote SOAP web service: activation checks, credential lookups, mail sending,
' file uploads and removal, password settings and e-commerce data updates. Every operation follows
' one pattern. A blocking function packs its arguments into an Object array, passes it to Invoke
' and casts the first returned element. A pair of Async subs hands the same array to InvokeAsync
' together with a completion callback that is created once and kept. That callback unwraps the
' InvokeCompletedEventArgs and raises the operation's Completed event only when a handler is
' attached. Argument order in each array must match the parameter order of the attributed
' synchronous function with the same name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub ValidateSmsActivationServiceAsync(ByVal PartyReg As String, ByVal CurDate As String, ByVal CheckRegistrationValidity As Boolean, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in the field, so every
            ' later async call for this operation reuses the same callback instead of allocating a
            ' new one.
            If (Me.ValidateSmsActivationServiceOperationCompleted Is Nothing) Then
                Me.ValidateSmsActivationServiceOperationCompleted = AddressOf Me.OnValidateSmsActivationServiceOperationCompleted
            End If
            ' InvokeAsync finds the SOAP method by this name, so the element names and namespace
            ' of the request come from the attributed synchronous method named
            ' ValidateSmsActivationService. The three values are matched to its parameters by
            ' position, so reordering them sends data under the wrong elements. userState comes
            ' back unchanged in the completion arguments, which lets a caller tell overlapping
            ' calls apart.
            Me.InvokeAsync("ValidateSmsActivationService", New Object() {PartyReg, CurDate, CheckRegistrationValidity}, Me.ValidateSmsActivationServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes. It is posted to the synchronization context
        ''' that was current when InvokeAsync was called, so on a UI thread the event is raised back
        ''' on that thread.
        ''' </summary>
        Private Sub OnValidateSmsActivationServiceOperationCompleted(ByVal arg As Object)
            ' VB keeps an event's handlers in a hidden field named after the event plus Event.
            ' When that field is Nothing nobody has subscribed, so the result is dropped without
            ' building event arguments.
            If (Not (Me.ValidateSmsActivationServiceCompletedEvent) Is Nothing) Then
                ' The completion argument from InvokeAsync is an InvokeCompletedEventArgs carrying
                ' the raw result array, any exception raised by the call, the cancel flag and the
                ' caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A SOAP fault or transport failure is not thrown here; it arrives in Error, so
                ' handlers should check Error and Cancelled before reading any result.
                RaiseEvent ValidateSmsActivationServiceCompleted(Me, New ValidateSmsActivationServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AutoUpdaterCredentialjk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AutoUpdaterCredentialjk() As String()
            ' New Object(-1) {} is a zero-length array, because a VB array bound gives the highest
            ' index, so the request carries no parameters. Invoke blocks until the response is
            ' read and throws on a SOAP fault or transport error.
            Dim results() As Object = Me.Invoke("AutoUpdaterCredentialjk", New Object(-1) {})
            ' Element zero of the response holds the return value, cast here to a String array; if
            ' that element is Nothing the cast also gives Nothing, so callers should test before
            ' indexing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub AutoUpdaterCredentialjkAsync()
            ' Passing Nothing as userState means the completion arguments carry no caller token,
            ' so concurrent calls started through this overload cannot be told apart in the
            ' handler.
            Me.AutoUpdaterCredentialjkAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AutoUpdaterCredentialjkAsync(ByVal userState As Object)
            ' Same lazy setup as the other operations: the field is filled once and reused for
            ' every later call on this instance.
            If (Me.AutoUpdaterCredentialjkOperationCompleted Is Nothing) Then
                Me.AutoUpdaterCredentialjkOperationCompleted = AddressOf Me.OnAutoUpdaterCredentialjkOperationCompleted
            End If
            ' The empty argument array matches the parameterless blocking call, and the cached
            ' callback routes the finish to OnAutoUpdaterCredentialjkOperationCompleted.
            Me.InvokeAsync("AutoUpdaterCredentialjk", New Object(-1) {}, Me.AutoUpdaterCredentialjkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the credential request; it only forwards the outcome as an event
        ''' and does no processing of its own.
        ''' </summary>
        Private Sub OnAutoUpdaterCredentialjkOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the finished result, including any error, is discarded
            ' silently.
            If (Not (Me.AutoUpdaterCredentialjkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments are built from the same four values for every operation
                ' here; only the event and the argument type differ.
                RaiseEvent AutoUpdaterCredentialjkCompleted(Me, New AutoUpdaterCredentialjkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMailForSMSUtl", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendMailForSMSUtl(ByVal rEmailFrom As String, ByVal rEmailTo As String, ByVal rSubject As String, ByVal rMatter As String, ByVal rFooter As String, ByVal rAttFilename As String, ByVal rPassword As String, ByVal rSMTPPOrt As String, ByVal rSMTPServer As String, ByVal rSSL As String) As String
            ' Ten strings go out in this exact order. The port and SSL setting travel as strings
            ' rather than numbers or flags, so the caller is responsible for formatting them.
            Dim results() As Object = Me.Invoke("SendMailForSMSUtl", New Object() {rEmailFrom, rEmailTo, rSubject, rMatter, rFooter, rAttFilename, rPassword, rSMTPPOrt, rSMTPServer, rSSL})
            ' Element zero is the service's string reply; this call holds the calling thread for
            ' the whole round trip to the service.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMailForSMSUtlAsync(ByVal rEmailFrom As String, ByVal rEmailTo As String, ByVal rSubject As String, ByVal rMatter As String, ByVal rFooter As String, ByVal rAttFilename As String, ByVal rPassword As String, ByVal rSMTPPOrt As String, ByVal rSMTPServer As String, ByVal rSSL As String)
            ' Forwards with a Nothing userState, so completion handlers see no caller token for
            ' calls made this way.
            Me.SendMailForSMSUtlAsync(rEmailFrom, rEmailTo, rSubject, rMatter, rFooter, rAttFilename, rPassword, rSMTPPOrt, rSMTPServer, rSSL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMailForSMSUtlAsync(ByVal rEmailFrom As String, ByVal rEmailTo As String, ByVal rSubject As String, ByVal rMatter As String, ByVal rFooter As String, ByVal rAttFilename As String, ByVal rPassword As String, ByVal rSMTPPOrt As String, ByVal rSMTPServer As String, ByVal rSSL As String, ByVal userState As Object)
            ' One callback serves every mail request from this instance; userState is the only way
            ' to match a completion to its request.
            If (Me.SendMailForSMSUtlOperationCompleted Is Nothing) Then
                Me.SendMailForSMSUtlOperationCompleted = AddressOf Me.OnSendMailForSMSUtlOperationCompleted
            End If
            ' The ten values must stay in the same order as the parameters of SendMailForSMSUtl,
            ' because the request is built from that method's description.
            Me.InvokeAsync("SendMailForSMSUtl", New Object() {rEmailFrom, rEmailTo, rSubject, rMatter, rFooter, rAttFilename, rPassword, rSMTPPOrt, rSMTPServer, rSSL}, Me.SendMailForSMSUtlOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SendMailForSMSUtlCompleted with the reply, error and cancel state of one finished
        ''' mail request.
        ''' </summary>
        Private Sub OnSendMailForSMSUtlOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached.
            If (Not (Me.SendMailForSMSUtlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMailForSMSUtlCompleted(Me, New SendMailForSMSUtlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/jkRemoveFileOnPMSCloud", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function jkRemoveFileOnPMSCloud(ByVal rFileName As String, ByVal rRegNo As String) As String
            ' File name goes first, then registration number. Swapping them would still serialize,
            ' but each value would land in the other element.
            Dim results() As Object = Me.Invoke("jkRemoveFileOnPMSCloud", New Object() {rFileName, rRegNo})
            ' Returns the service's reply string as element zero of the results.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub jkRemoveFileOnPMSCloudAsync(ByVal rFileName As String, ByVal rRegNo As String)
            ' Convenience overload that starts the removal with no userState.
            Me.jkRemoveFileOnPMSCloudAsync(rFileName, rRegNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub jkRemoveFileOnPMSCloudAsync(ByVal rFileName As String, ByVal rRegNo As String, ByVal userState As Object)
            ' The callback field is set at most once and then reused for every removal call.
            If (Me.jkRemoveFileOnPMSCloudOperationCompleted Is Nothing) Then
                Me.jkRemoveFileOnPMSCloudOperationCompleted = AddressOf Me.OnjkRemoveFileOnPMSCloudOperationCompleted
            End If
            ' Sends the two strings in declared order and returns at once; the outcome is only
            ' visible through jkRemoveFileOnPMSCloudCompleted.
            Me.InvokeAsync("jkRemoveFileOnPMSCloud", New Object() {rFileName, rRegNo}, Me.jkRemoveFileOnPMSCloudOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished removal call into the public completion event.
        ''' </summary>
        Private Sub OnjkRemoveFileOnPMSCloudOperationCompleted(ByVal arg As Object)
            ' No handler attached means the result is not passed anywhere.
            If (Not (Me.jkRemoveFileOnPMSCloudCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any failure of the removal call reaches subscribers through the Error value, not
                ' as an exception.
                RaiseEvent jkRemoveFileOnPMSCloudCompleted(Me, New jkRemoveFileOnPMSCloudCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/pmsReturnDesktopMailCredential", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pmsReturnDesktopMailCredential() As String
            ' Parameterless request: the zero-length array sends an empty wrapped element.
            Dim results() As Object = Me.Invoke("pmsReturnDesktopMailCredential", New Object(-1) {})
            ' The single string reply is taken from element zero.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsReturnDesktopMailCredentialAsync()
            ' Starts the request with no userState token.
            Me.pmsReturnDesktopMailCredentialAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsReturnDesktopMailCredentialAsync(ByVal userState As Object)
            ' The delegate is created on the first async call and kept for later ones.
            If (Me.pmsReturnDesktopMailCredentialOperationCompleted Is Nothing) Then
                Me.pmsReturnDesktopMailCredentialOperationCompleted = AddressOf Me.OnpmsReturnDesktopMailCredentialOperationCompleted
            End If
            ' Sends no parameters; completion is routed to
            ' OnpmsReturnDesktopMailCredentialOperationCompleted.
            Me.InvokeAsync("pmsReturnDesktopMailCredential", New Object(-1) {}, Me.pmsReturnDesktopMailCredentialOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the credential reply, or the error, to subscribers of
        ''' pmsReturnDesktopMailCredentialCompleted.
        ''' </summary>
        Private Sub OnpmsReturnDesktopMailCredentialOperationCompleted(ByVal arg As Object)
            ' When nobody is subscribed, the reply is dropped.
            If (Not (Me.pmsReturnDesktopMailCredentialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsReturnDesktopMailCredentialCompleted(Me, New pmsReturnDesktopMailCredentialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadPartialFileOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function asUploadPartialFileOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' The byte array is written as base64 text in the request, so a 3,000-byte buffer
            ' becomes 4,000 characters on the wire. Offset goes out as a Long beside it. This
            ' proxy does not split data into chunks and does not check Offset against the buffer
            ' length.
            Dim results() As Object = Me.Invoke("asUploadPartialFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo})
            ' Element zero is the service's string reply to this piece of data.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asUploadPartialFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            ' Starts the upload with no userState, so several pieces in flight cannot be matched
            ' to their completions.
            Me.asUploadPartialFileOnServerAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asUploadPartialFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            ' A single callback field serves every partial upload from this instance.
            If (Me.asUploadPartialFileOnServerOperationCompleted Is Nothing) Then
                Me.asUploadPartialFileOnServerOperationCompleted = AddressOf Me.OnasUploadPartialFileOnServerOperationCompleted
            End If
            ' The argument array holds a reference to buffer rather than its own bytes, so a
            ' caller reusing one array for successive pieces should not refill it until the
            ' completion event for the previous piece has fired.
            Me.InvokeAsync("asUploadPartialFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadPartialFileOnServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises asUploadPartialFileOnServerCompleted once a piece has been sent and answered, or
        ''' has failed.
        ''' </summary>
        Private Sub OnasUploadPartialFileOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadPartialFileOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Callers that pass a userState, such as the offset, can use it here to tell which
                ' piece finished.
                RaiseEvent asUploadPartialFileOnServerCompleted(Me, New asUploadPartialFileOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_WSCheckpmsdriveServices", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function JK_WSCheckpmsdriveServices(ByVal PartyRegjk As String, ByRef CurrentDatejk As String, ByVal asCheckRegistrationValidity As Boolean) As String
            ' CurrentDatejk is sent with its current value, and the response supplies a
            ' replacement for it.
            Dim results() As Object = Me.Invoke("JK_WSCheckpmsdriveServices", New Object() {PartyRegjk, CurrentDatejk, asCheckRegistrationValidity})
            ' Invoke returns the return value first, followed by the ByRef values in parameter
            ' order, so element one is the new date; it overwrites the caller's variable.
            CurrentDatejk = CType(results(1),String)
            ' Element zero is the function's own string result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub JK_WSCheckpmsdriveServicesAsync(ByVal PartyRegjk As String, ByVal CurrentDatejk As String, ByVal asCheckRegistrationValidity As Boolean)
            ' The async form takes CurrentDatejk by value, so the updated date is available only
            ' through the completion event arguments, not in the caller's variable.
            Me.JK_WSCheckpmsdriveServicesAsync(PartyRegjk, CurrentDatejk, asCheckRegistrationValidity, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub JK_WSCheckpmsdriveServicesAsync(ByVal PartyRegjk As String, ByVal CurrentDatejk As String, ByVal asCheckRegistrationValidity As Boolean, ByVal userState As Object)
            ' The callback field is filled on first use and then reused.
            If (Me.JK_WSCheckpmsdriveServicesOperationCompleted Is Nothing) Then
                Me.JK_WSCheckpmsdriveServicesOperationCompleted = AddressOf Me.OnJK_WSCheckpmsdriveServicesOperationCompleted
            End If
            ' The three values follow the parameter order of the blocking
            ' JK_WSCheckpmsdriveServices, including the date that the response will send back.
            Me.InvokeAsync("JK_WSCheckpmsdriveServices", New Object() {PartyRegjk, CurrentDatejk, asCheckRegistrationValidity}, Me.JK_WSCheckpmsdriveServicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the full result array on, so both the returned string and the returned date reach
        ''' the event arguments.
        ''' </summary>
        Private Sub OnJK_WSCheckpmsdriveServicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_WSCheckpmsdriveServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_WSCheckpmsdriveServicesCompleted(Me, New JK_WSCheckpmsdriveServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_WSChangepmsdrivePwd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function JK_WSChangepmsdrivePwd(ByVal asPartyReg As String, ByVal Pwd As String) As String
            ' Registration value and password are sent as strings in this order, and the string
            ' reply is returned.
            Dim results() As Object = Me.Invoke("JK_WSChangepmsdrivePwd", New Object() {asPartyReg, Pwd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub JK_WSChangepmsdrivePwdAsync(ByVal asPartyReg As String, ByVal Pwd As String)
            ' Overload without userState; the call still completes through the same event.
            Me.JK_WSChangepmsdrivePwdAsync(asPartyReg, Pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub JK_WSChangepmsdrivePwdAsync(ByVal asPartyReg As String, ByVal Pwd As String, ByVal userState As Object)
            ' Same one-time delegate setup as the other operations.
            If (Me.JK_WSChangepmsdrivePwdOperationCompleted Is Nothing) Then
                Me.JK_WSChangepmsdrivePwdOperationCompleted = AddressOf Me.OnJK_WSChangepmsdrivePwdOperationCompleted
            End If
            ' The two values are matched to JK_WSChangepmsdrivePwd's parameters by position.
            Me.InvokeAsync("JK_WSChangepmsdrivePwd", New Object() {asPartyReg, Pwd}, Me.JK_WSChangepmsdrivePwdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished password change call into the JK_WSChangepmsdrivePwdCompleted event.
        ''' </summary>
        Private Sub OnJK_WSChangepmsdrivePwdOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_WSChangepmsdrivePwdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_WSChangepmsdrivePwdCompleted(Me, New JK_WSChangepmsdrivePwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_WSPasswordProtectionUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function JK_WSPasswordProtectionUpdate(ByVal asPartyReg As String, ByVal pVal As Integer, ByVal pwd As String) As String
            ' pVal is serialized as an XML int. The proxy applies no range check, so any allowed
            ' values are decided by the service.
            Dim results() As Object = Me.Invoke("JK_WSPasswordProtectionUpdate", New Object() {asPartyReg, pVal, pwd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub JK_WSPasswordProtectionUpdateAsync(ByVal asPartyReg As String, ByVal pVal As Integer, ByVal pwd As String)
            ' Starts the update with a Nothing userState.
            Me.JK_WSPasswordProtectionUpdateAsync(asPartyReg, pVal, pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub JK_WSPasswordProtectionUpdateAsync(ByVal asPartyReg As String, ByVal pVal As Integer, ByVal pwd As String, ByVal userState As Object)
            ' The callback is created once per instance and reused.
            If (Me.JK_WSPasswordProtectionUpdateOperationCompleted Is Nothing) Then
                Me.JK_WSPasswordProtectionUpdateOperationCompleted = AddressOf Me.OnJK_WSPasswordProtectionUpdateOperationCompleted
            End If
            ' The argument order here is registration, the integer, then the password, the same as
            ' the blocking form.
            Me.InvokeAsync("JK_WSPasswordProtectionUpdate", New Object() {asPartyReg, pVal, pwd}, Me.JK_WSPasswordProtectionUpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports the result of the protection update to subscribers, if there are any.
        ''' </summary>
        Private Sub OnJK_WSPasswordProtectionUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_WSPasswordProtectionUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_WSPasswordProtectionUpdateCompleted(Me, New JK_WSPasswordProtectionUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_SendCustomMail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function JK_SendCustomMail(ByVal Subject As String, ByVal Matter As String, ByVal MailtoGEN As Boolean, ByVal MailtoDEV As Boolean, ByVal MailtoSER As Boolean, ByVal MailtoADM As Boolean, ByVal MailtoAC As Boolean) As String
            ' Five Boolean flags follow the subject and matter; they are mapped by position, so
            ' their order must match the declared parameters exactly.
            Dim results() As Object = Me.Invoke("JK_SendCustomMail", New Object() {Subject, Matter, MailtoGEN, MailtoDEV, MailtoSER, MailtoADM, MailtoAC})
            ' Returns the service's string reply from element zero.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub JK_SendCustomMailAsync(ByVal Subject As String, ByVal Matter As String, ByVal MailtoGEN As Boolean, ByVal MailtoDEV As Boolean, ByVal MailtoSER As Boolean, ByVal MailtoADM As Boolean, ByVal MailtoAC As Boolean)
            ' Forwards all seven values with no userState.
            Me.JK_SendCustomMailAsync(Subject, Matter, MailtoGEN, MailtoDEV, MailtoSER, MailtoADM, MailtoAC, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub JK_SendCustomMailAsync(ByVal Subject As String, ByVal Matter As String, ByVal MailtoGEN As Boolean, ByVal MailtoDEV As Boolean, ByVal MailtoSER As Boolean, ByVal MailtoADM As Boolean, ByVal MailtoAC As Boolean, ByVal userState As Object)
            ' The delegate is kept after the first call so repeated sends share one callback.
            If (Me.JK_SendCustomMailOperationCompleted Is Nothing) Then
                Me.JK_SendCustomMailOperationCompleted = AddressOf Me.OnJK_SendCustomMailOperationCompleted
            End If
            ' Sends the same seven values in the same order as JK_SendCustomMail.
            Me.InvokeAsync("JK_SendCustomMail", New Object() {Subject, Matter, MailtoGEN, MailtoDEV, MailtoSER, MailtoADM, MailtoAC}, Me.JK_SendCustomMailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises JK_SendCustomMailCompleted with the reply or the failure.
        ''' </summary>
        Private Sub OnJK_SendCustomMailOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_SendCustomMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_SendCustomMailCompleted(Me, New JK_SendCustomMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReadBillOnCloudLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function asReadBillOnCloudLocation() As String
            ' Sends no parameters and returns the string reply from element zero.
            Dim results() As Object = Me.Invoke("asReadBillOnCloudLocation", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asReadBillOnCloudLocationAsync()
            ' Starts the lookup with no userState.
            Me.asReadBillOnCloudLocationAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asReadBillOnCloudLocationAsync(ByVal userState As Object)
            ' The callback field is set once and reused.
            If (Me.asReadBillOnCloudLocationOperationCompleted Is Nothing) Then
                Me.asReadBillOnCloudLocationOperationCompleted = AddressOf Me.OnasReadBillOnCloudLocationOperationCompleted
            End If
            ' The empty argument array matches the parameterless blocking call.
            Me.InvokeAsync("asReadBillOnCloudLocation", New Object(-1) {}, Me.asReadBillOnCloudLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the finished lookup to asReadBillOnCloudLocationCompleted handlers.
        ''' </summary>
        Private Sub OnasReadBillOnCloudLocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.asReadBillOnCloudLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asReadBillOnCloudLocationCompleted(Me, New asReadBillOnCloudLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asCheckBillOnCloudActivation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function asCheckBillOnCloudActivation(ByVal asPartyReg As String) As String
            ' Sends one registration string and returns the service's string reply.
            Dim results() As Object = Me.Invoke("asCheckBillOnCloudActivation", New Object() {asPartyReg})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asCheckBillOnCloudActivationAsync(ByVal asPartyReg As String)
            ' Overload that passes Nothing as userState.
            Me.asCheckBillOnCloudActivationAsync(asPartyReg, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asCheckBillOnCloudActivationAsync(ByVal asPartyReg As String, ByVal userState As Object)
            ' One-time delegate creation, shared by all activation checks on this instance.
            If (Me.asCheckBillOnCloudActivationOperationCompleted Is Nothing) Then
                Me.asCheckBillOnCloudActivationOperationCompleted = AddressOf Me.OnasCheckBillOnCloudActivationOperationCompleted
            End If
            ' The single value goes into a one-element array matching the blocking method's only
            ' parameter.
            Me.InvokeAsync("asCheckBillOnCloudActivation", New Object() {asPartyReg}, Me.asCheckBillOnCloudActivationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises asCheckBillOnCloudActivationCompleted when the check finishes or fails.
        ''' </summary>
        Private Sub OnasCheckBillOnCloudActivationOperationCompleted(ByVal arg As Object)
            If (Not (Me.asCheckBillOnCloudActivationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asCheckBillOnCloudActivationCompleted(Me, New asCheckBillOnCloudActivationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceFileOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function asUploadEcommerceFileOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' Uses the same base64 encoding of buffer and the same Offset handling as
            ' asUploadPartialFileOnServer, but under its own SOAP action.
            Dim results() As Object = Me.Invoke("asUploadEcommerceFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asUploadEcommerceFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            ' Starts the upload with no userState token.
            Me.asUploadEcommerceFileOnServerAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asUploadEcommerceFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            ' The callback field for this upload is separate from the partial upload's, so each
            ' operation raises its own event.
            If (Me.asUploadEcommerceFileOnServerOperationCompleted Is Nothing) Then
                Me.asUploadEcommerceFileOnServerOperationCompleted = AddressOf Me.OnasUploadEcommerceFileOnServerOperationCompleted
            End If
            ' As with the other upload, buffer is held by reference in the argument array until
            ' the request is written.
            Me.InvokeAsync("asUploadEcommerceFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceFileOnServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the upload outcome to asUploadEcommerceFileOnServerCompleted subscribers.
        ''' </summary>
        Private Sub OnasUploadEcommerceFileOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadEcommerceFileOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUploadEcommerceFileOnServerCompleted(Me, New asUploadEcommerceFileOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUpdateEcommerceData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function asUpdateEcommerceData(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String) As String
            ' Eight strings go out positionally. Table name, field names, values and update
            ' structure pass through as plain text without checks in this proxy, so any format
            ' they must follow is set by the service.
            Dim results() As Object = Me.Invoke("asUpdateEcommerceData", New Object() {RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asUpdateEcommerceDataAsync(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String)
            ' Forwards all eight values with a Nothing userState.
            Me.asUpdateEcommerceDataAsync(RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asUpdateEcommerceDataAsync(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String, ByVal userState As Object)
            ' The callback is created once and reused for every data update.
            If (Me.asUpdateEcommerceDataOperationCompleted Is Nothing) Then
                Me.asUpdateEcommerceDataOperationCompleted = AddressOf Me.OnasUpdateEcommerceDataOperationCompleted
            End If
            ' The values must stay in the declared parameter order, because the request elements
            ' are named from asUpdateEcommerceData's parameters.
            Me.InvokeAsync("asUpdateEcommerceData", New Object() {RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno}, Me.asUpdateEcommerceDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises asUpdateEcommerceDataCompleted with the reply, the error and the cancel state.
        ''' </summary>
        Private Sub OnasUpdateEcommerceDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUpdateEcommerceDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUpdateEcommerceDataCompleted(Me, New asUpdateEcommerceDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetEcommDataUploadPath", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function asGetEcommDataUploadPath() As String
            ' Sends no parameters and blocks until the reply arrives; a SOAP fault surfaces as an
            ' exception here.
            Dim results() As Object = Me.Invoke("asGetEcommDataUploadPath", New Object(-1) {})
            ' Element zero holds the returned string.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
