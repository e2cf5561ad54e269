' Sends client-side SOAP calls to a remote service covering promotional SMS sending, SMS allotment
' counts, mail sending, gateway link lookup and file upload, all added to the pmsWebService proxy
' through its SoapHttpClientProtocol base. Each operation has a blocking function that calls
' Invoke and unwraps the first element of the results array. It also has two Async overloads that
' call InvokeAsync and report back through a Completed event; the shorter overload only forwards
' Nothing as userState. Each operation lazily stores one completion delegate in its own field for
' later calls to reuse. Its private handler then turns the base class's InvokeCompletedEventArgs
' into the operation's own event args and raises the event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSSendClientSMSPROMOTIONAL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSSendClientSMSPROMOTIONAL(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
            ' Invoke finds this method by the name string and serializes the array values by
            ' position against its parameters. The string must therefore equal the method name,
            ' and the four values must stay in their declared order. A SOAP fault surfaces here as
            ' a SoapException and a transport failure as a WebException, and both are thrown to
            ' the caller.
            Dim results() As Object = Me.Invoke("asWSSendClientSMSPROMOTIONAL", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL})
            ' With the wrapped style and no ByRef parameters, the results array holds only the
            ' return value at index 0. An absent or nil response element comes back as Nothing,
            ' which CType passes through unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asWSSendClientSMSPROMOTIONALAsync(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String)
            ' With Nothing as userState, several sends can be pending at once, but their
            ' completions cannot be told apart by state. The base class rejects a non-Nothing
            ' userState only while another pending call still holds it.
            Me.asWSSendClientSMSPROMOTIONALAsync(asPartyReg, asMobileNo, asMessageToSend, asClientURL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asWSSendClientSMSPROMOTIONALAsync(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and kept, so every later call
            ' of this operation shares one callback instance.
            If (Me.asWSSendClientSMSPROMOTIONALOperationCompleted Is Nothing) Then
                Me.asWSSendClientSMSPROMOTIONALOperationCompleted = AddressOf Me.OnasWSSendClientSMSPROMOTIONALOperationCompleted
            End If
            ' InvokeAsync returns at once and calls the stored delegate when the request finishes;
            ' errors are captured for the event instead of thrown. The userState comes back
            ' unchanged in the event args, so a caller can match a completion to its request or
            ' cancel it with CancelAsync using the same value.
            Me.InvokeAsync("asWSSendClientSMSPROMOTIONAL", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL}, Me.asWSSendClientSMSPROMOTIONALOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class, delivered through the
        ''' synchronization context captured when InvokeAsync started, so a UI caller receives it on
        ''' its own thread.
        ''' </summary>
        Private Sub OnasWSSendClientSMSPROMOTIONALOperationCompleted(ByVal arg As Object)
            ' asWSSendClientSMSPROMOTIONALCompletedEvent is the backing field VB creates behind
            ' the event, and it is Nothing while no handler is attached. With no subscribers the
            ' completion is dropped and no event args are built.
            If (Not (Me.asWSSendClientSMSPROMOTIONALCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across as they are. A failed
                ' or cancelled call carries no usable return value, so handlers should check Error
                ' and Cancelled first.
                RaiseEvent asWSSendClientSMSPROMOTIONALCompleted(Me, New asWSSendClientSMSPROMOTIONALCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSGetOnlineSMSLink", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSGetOnlineSMSLink() As String
            ' New Object(-1) {} has upper bound -1 and therefore zero elements, which matches an
            ' operation with no parameters, so the request carries only the operation's wrapper
            ' element.
            Dim results() As Object = Me.Invoke("asWSGetOnlineSMSLink", New Object(-1) {})
            ' Index 0 holds the returned link text, or Nothing when the response element is
            ' absent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asWSGetOnlineSMSLinkAsync()
            ' Overlapping link requests started through this overload all carry Nothing as state,
            ' so their completions cannot be told apart.
            Me.asWSGetOnlineSMSLinkAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asWSGetOnlineSMSLinkAsync(ByVal userState As Object)
            ' The delegate field belongs to this operation alone, so the link callback never
            ' receives another operation's completion.
            If (Me.asWSGetOnlineSMSLinkOperationCompleted Is Nothing) Then
                Me.asWSGetOnlineSMSLinkOperationCompleted = AddressOf Me.OnasWSGetOnlineSMSLinkOperationCompleted
            End If
            ' The empty argument array must stay in step with the synchronous method's empty
            ' parameter list, because InvokeAsync serializes against that method's signature,
            ' found by name.
            Me.InvokeAsync("asWSGetOnlineSMSLink", New Object(-1) {}, Me.asWSGetOnlineSMSLinkOperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSGetOnlineSMSLinkOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when nothing is subscribed to asWSGetOnlineSMSLinkCompleted.
            If (Not (Me.asWSGetOnlineSMSLinkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success, the link string sits at element 0 of the results array wrapped here.
                RaiseEvent asWSGetOnlineSMSLinkCompleted(Me, New asWSGetOnlineSMSLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnMessageForClient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnMessageForClient(ByVal asProductId As String, ByVal asDate As String) As System.Data.DataTable
            ' The two strings go out in the order product id, then date. The date travels as plain
            ' text, so its format is whatever the service accepts; no conversion happens on this
            ' side.
            Dim results() As Object = Me.Invoke("asReturnMessageForClient", New Object() {asProductId, asDate})
            ' XmlSerializer rebuilds the DataTable from the schema and rows carried in the
            ' response, and CType only narrows the static type from Object.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asReturnMessageForClientAsync(ByVal asProductId As String, ByVal asDate As String)
            ' Forwards with Nothing as userState.
            Me.asReturnMessageForClientAsync(asProductId, asDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asReturnMessageForClientAsync(ByVal asProductId As String, ByVal asDate As String, ByVal userState As Object)
            If (Me.asReturnMessageForClientOperationCompleted Is Nothing) Then
                Me.asReturnMessageForClientOperationCompleted = AddressOf Me.OnasReturnMessageForClientOperationCompleted
            End If
            ' The arguments go in the same positional order as the synchronous overload's
            ' parameters: product id, then date.
            Me.InvokeAsync("asReturnMessageForClient", New Object() {asProductId, asDate}, Me.asReturnMessageForClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnasReturnMessageForClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.asReturnMessageForClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the call succeeds, the DataTable is at index 0 of invokeArgs.Results.
                RaiseEvent asReturnMessageForClientCompleted(Me, New asReturnMessageForClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReadValidSMSGatewayLink", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReadValidSMSGatewayLink(ByVal filename As String) As String
            ' The file name is sent as a string for the service to act on; nothing on this side
            ' opens or checks the file.
            Dim results() As Object = Me.Invoke("mpReadValidSMSGatewayLink", New Object() {filename})
            ' Index 0 carries the link text the service returns.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReadValidSMSGatewayLinkAsync(ByVal filename As String)
            Me.mpReadValidSMSGatewayLinkAsync(filename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReadValidSMSGatewayLinkAsync(ByVal filename As String, ByVal userState As Object)
            If (Me.mpReadValidSMSGatewayLinkOperationCompleted Is Nothing) Then
                Me.mpReadValidSMSGatewayLinkOperationCompleted = AddressOf Me.OnmpReadValidSMSGatewayLinkOperationCompleted
            End If
            ' A single parameter still travels inside an object array, because InvokeAsync always
            ' takes the parameters that way.
            Me.InvokeAsync("mpReadValidSMSGatewayLink", New Object() {filename}, Me.mpReadValidSMSGatewayLinkOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReadValidSMSGatewayLinkOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReadValidSMSGatewayLinkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers attached to mpReadValidSMSGatewayLinkCompleted get the link only
                ' through the results wrapped in these args.
                RaiseEvent mpReadValidSMSGatewayLinkCompleted(Me, New mpReadValidSMSGatewayLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpSendSMSAndMailFromClient_Old", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpSendSMSAndMailFromClient_Old(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer) As String
            ' sendSMS is an Integer and is serialized as an XML int alongside the mobile number
            ' and text; what each value means is decided by the service, not here.
            Dim results() As Object = Me.Invoke("mpSendSMSAndMailFromClient_Old", New Object() {mobile, smstext, sendSMS})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpSendSMSAndMailFromClient_OldAsync(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer)
            Me.mpSendSMSAndMailFromClient_OldAsync(mobile, smstext, sendSMS, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpSendSMSAndMailFromClient_OldAsync(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer, ByVal userState As Object)
            If (Me.mpSendSMSAndMailFromClient_OldOperationCompleted Is Nothing) Then
                Me.mpSendSMSAndMailFromClient_OldOperationCompleted = AddressOf Me.OnmpSendSMSAndMailFromClient_OldOperationCompleted
            End If
            ' This operation has its own delegate field and handler, separate from
            ' mpSendSMSAndMailFromClient. Completions of the two never mix even though their
            ' parameters are identical.
            Me.InvokeAsync("mpSendSMSAndMailFromClient_Old", New Object() {mobile, smstext, sendSMS}, Me.mpSendSMSAndMailFromClient_OldOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpSendSMSAndMailFromClient_OldOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpSendSMSAndMailFromClient_OldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for the _Old operation; subscribers of
                ' mpSendSMSAndMailFromClientCompleted are not notified of it.
                RaiseEvent mpSendSMSAndMailFromClient_OldCompleted(Me, New mpSendSMSAndMailFromClient_OldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpSendSMSAndMailFromClient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpSendSMSAndMailFromClient(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer) As String
            ' Same three parameters as the _Old variant, but a different operation name and SOAP
            ' action, so which server operation runs depends only on which of the two methods is
            ' called.
            Dim results() As Object = Me.Invoke("mpSendSMSAndMailFromClient", New Object() {mobile, smstext, sendSMS})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpSendSMSAndMailFromClientAsync(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer)
            Me.mpSendSMSAndMailFromClientAsync(mobile, smstext, sendSMS, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpSendSMSAndMailFromClientAsync(ByVal mobile As String, ByVal smstext As String, ByVal sendSMS As Integer, ByVal userState As Object)
            If (Me.mpSendSMSAndMailFromClientOperationCompleted Is Nothing) Then
                Me.mpSendSMSAndMailFromClientOperationCompleted = AddressOf Me.OnmpSendSMSAndMailFromClientOperationCompleted
            End If
            ' Arguments keep the order mobile, text, flag, matching the synchronous signature used
            ' for serialization.
            Me.InvokeAsync("mpSendSMSAndMailFromClient", New Object() {mobile, smstext, sendSMS}, Me.mpSendSMSAndMailFromClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpSendSMSAndMailFromClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpSendSMSAndMailFromClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpSendSMSAndMailFromClientCompleted(Me, New mpSendSMSAndMailFromClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnOneSMSAllotmentDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnOneSMSAllotmentDetail(ByVal id As String) As String
            ' id is sent as text even when it holds a number. Under Option Strict Off, a numeric
            ' argument is converted to String implicitly at the call site.
            Dim results() As Object = Me.Invoke("mpReturnOneSMSAllotmentDetail", New Object() {id})
            ' The detail for one allotment comes back as a single string at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnOneSMSAllotmentDetailAsync(ByVal id As String)
            Me.mpReturnOneSMSAllotmentDetailAsync(id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnOneSMSAllotmentDetailAsync(ByVal id As String, ByVal userState As Object)
            If (Me.mpReturnOneSMSAllotmentDetailOperationCompleted Is Nothing) Then
                Me.mpReturnOneSMSAllotmentDetailOperationCompleted = AddressOf Me.OnmpReturnOneSMSAllotmentDetailOperationCompleted
            End If
            Me.InvokeAsync("mpReturnOneSMSAllotmentDetail", New Object() {id}, Me.mpReturnOneSMSAllotmentDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnOneSMSAllotmentDetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnOneSMSAllotmentDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnOneSMSAllotmentDetailCompleted(Me, New mpReturnOneSMSAllotmentDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnAllSMSAllotmentDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnAllSMSAllotmentDetail(ByVal id As String) As Object
            ' The return is declared as Object, so results(0) is passed back without a cast. It is
            ' whatever XmlSerializer built for an untyped element: a typed value when the response
            ' names a schema type, otherwise XML nodes. Callers must check its runtime type before
            ' use.
            Dim results() As Object = Me.Invoke("mpReturnAllSMSAllotmentDetail", New Object() {id})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnAllSMSAllotmentDetailAsync(ByVal id As String)
            Me.mpReturnAllSMSAllotmentDetailAsync(id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnAllSMSAllotmentDetailAsync(ByVal id As String, ByVal userState As Object)
            If (Me.mpReturnAllSMSAllotmentDetailOperationCompleted Is Nothing) Then
                Me.mpReturnAllSMSAllotmentDetailOperationCompleted = AddressOf Me.OnmpReturnAllSMSAllotmentDetailOperationCompleted
            End If
            ' Uses the mpReturnAllSMSAllotmentDetail delegate field, kept apart from the
            ' single-detail operation's field.
            Me.InvokeAsync("mpReturnAllSMSAllotmentDetail", New Object() {id}, Me.mpReturnAllSMSAllotmentDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnAllSMSAllotmentDetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnAllSMSAllotmentDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnAllSMSAllotmentDetailCompleted(Me, New mpReturnAllSMSAllotmentDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTotalNoOfSmsRemain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTotalNoOfSmsRemain(ByVal id As String) As Object
            ' Untyped like mpReturnAllSMSAllotmentDetail; the remaining count is not converted to
            ' a number here.
            Dim results() As Object = Me.Invoke("mpReturnTotalNoOfSmsRemain", New Object() {id})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsRemainAsync(ByVal id As String)
            Me.mpReturnTotalNoOfSmsRemainAsync(id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsRemainAsync(ByVal id As String, ByVal userState As Object)
            If (Me.mpReturnTotalNoOfSmsRemainOperationCompleted Is Nothing) Then
                Me.mpReturnTotalNoOfSmsRemainOperationCompleted = AddressOf Me.OnmpReturnTotalNoOfSmsRemainOperationCompleted
            End If
            ' Each total is a separate round trip: reading the remaining, used and allocated
            ' totals for one id costs three requests, whether made synchronously or
            ' asynchronously.
            Me.InvokeAsync("mpReturnTotalNoOfSmsRemain", New Object() {id}, Me.mpReturnTotalNoOfSmsRemainOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTotalNoOfSmsRemainOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTotalNoOfSmsRemainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTotalNoOfSmsRemainCompleted(Me, New mpReturnTotalNoOfSmsRemainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTotalNoOfSmsUsed", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTotalNoOfSmsUsed(ByVal id As String) As Object
            ' The used total is returned untyped, exactly as deserialized.
            Dim results() As Object = Me.Invoke("mpReturnTotalNoOfSmsUsed", New Object() {id})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsUsedAsync(ByVal id As String)
            Me.mpReturnTotalNoOfSmsUsedAsync(id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsUsedAsync(ByVal id As String, ByVal userState As Object)
            If (Me.mpReturnTotalNoOfSmsUsedOperationCompleted Is Nothing) Then
                Me.mpReturnTotalNoOfSmsUsedOperationCompleted = AddressOf Me.OnmpReturnTotalNoOfSmsUsedOperationCompleted
            End If
            ' Same id in, same single-result shape out as the other total operations; only the
            ' operation name differs.
            Me.InvokeAsync("mpReturnTotalNoOfSmsUsed", New Object() {id}, Me.mpReturnTotalNoOfSmsUsedOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTotalNoOfSmsUsedOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTotalNoOfSmsUsedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTotalNoOfSmsUsedCompleted(Me, New mpReturnTotalNoOfSmsUsedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTotalNoOfSmsAllocated", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTotalNoOfSmsAllocated(ByVal id As String) As Object
            ' The allocated total is returned untyped; any arithmetic against the used or
            ' remaining totals needs an explicit conversion by the caller.
            Dim results() As Object = Me.Invoke("mpReturnTotalNoOfSmsAllocated", New Object() {id})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsAllocatedAsync(ByVal id As String)
            Me.mpReturnTotalNoOfSmsAllocatedAsync(id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsAllocatedAsync(ByVal id As String, ByVal userState As Object)
            If (Me.mpReturnTotalNoOfSmsAllocatedOperationCompleted Is Nothing) Then
                Me.mpReturnTotalNoOfSmsAllocatedOperationCompleted = AddressOf Me.OnmpReturnTotalNoOfSmsAllocatedOperationCompleted
            End If
            ' The delegate set up above is reused on every later call, so attaching handlers to
            ' mpReturnTotalNoOfSmsAllocatedCompleted before calling is enough to receive every
            ' completion.
            Me.InvokeAsync("mpReturnTotalNoOfSmsAllocated", New Object() {id}, Me.mpReturnTotalNoOfSmsAllocatedOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTotalNoOfSmsAllocatedOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTotalNoOfSmsAllocatedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTotalNoOfSmsAllocatedCompleted(Me, New mpReturnTotalNoOfSmsAllocatedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTotalNoOfSmsConsumed", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTotalNoOfSmsConsumed(ByVal id As String) As Object
            ' The consumed total is returned untyped, as read from the response.
            Dim results() As Object = Me.Invoke("mpReturnTotalNoOfSmsConsumed", New Object() {id})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsConsumedAsync(ByVal id As String)
            Me.mpReturnTotalNoOfSmsConsumedAsync(id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTotalNoOfSmsConsumedAsync(ByVal id As String, ByVal userState As Object)
            If (Me.mpReturnTotalNoOfSmsConsumedOperationCompleted Is Nothing) Then
                Me.mpReturnTotalNoOfSmsConsumedOperationCompleted = AddressOf Me.OnmpReturnTotalNoOfSmsConsumedOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTotalNoOfSmsConsumed", New Object() {id}, Me.mpReturnTotalNoOfSmsConsumedOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTotalNoOfSmsConsumedOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTotalNoOfSmsConsumedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If a handler is added after the call finished, it misses this completion,
                ' because the event is raised only once per call.
                RaiseEvent mpReturnTotalNoOfSmsConsumedCompleted(Me, New mpReturnTotalNoOfSmsConsumedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetFileUploadInformationForDesktop", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetFileUploadInformationForDesktop() As String
            ' No parameters, so an empty array is sent; the string at index 0 is returned as is.
            Dim results() As Object = Me.Invoke("asGetFileUploadInformationForDesktop", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asGetFileUploadInformationForDesktopAsync()
            Me.asGetFileUploadInformationForDesktopAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asGetFileUploadInformationForDesktopAsync(ByVal userState As Object)
            If (Me.asGetFileUploadInformationForDesktopOperationCompleted Is Nothing) Then
                Me.asGetFileUploadInformationForDesktopOperationCompleted = AddressOf Me.OnasGetFileUploadInformationForDesktopOperationCompleted
            End If
            ' Completion order across overlapping calls follows the server's responses, not the
            ' order of these calls.
            Me.InvokeAsync("asGetFileUploadInformationForDesktop", New Object(-1) {}, Me.asGetFileUploadInformationForDesktopOperationCompleted, userState)
        End Sub
        
        Private Sub OnasGetFileUploadInformationForDesktopOperationCompleted(ByVal arg As Object)
            If (Not (Me.asGetFileUploadInformationForDesktopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asGetFileUploadInformationForDesktopCompleted(Me, New asGetFileUploadInformationForDesktopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asSendMailFromClient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asSendMailFromClient(ByVal Subject As String, ByVal Matter As String, ByVal ClientEmailId As String, ByVal PartyName As String) As Object
            ' Four strings are mapped by position in the order subject, body text, recipient
            ' address, party name. Swapping two arguments still serializes without error but puts
            ' each value in the wrong element.
            Dim results() As Object = Me.Invoke("asSendMailFromClient", New Object() {Subject, Matter, ClientEmailId, PartyName})
            ' Returned untyped, so the caller decides how to read the outcome.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asSendMailFromClientAsync(ByVal Subject As String, ByVal Matter As String, ByVal ClientEmailId As String, ByVal PartyName As String)
            Me.asSendMailFromClientAsync(Subject, Matter, ClientEmailId, PartyName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asSendMailFromClientAsync(ByVal Subject As String, ByVal Matter As String, ByVal ClientEmailId As String, ByVal PartyName As String, ByVal userState As Object)
            If (Me.asSendMailFromClientOperationCompleted Is Nothing) Then
                Me.asSendMailFromClientOperationCompleted = AddressOf Me.OnasSendMailFromClientOperationCompleted
            End If
            ' The userState is the only link between this request and its
            ' asSendMailFromClientCompleted event when several mails are pending.
            Me.InvokeAsync("asSendMailFromClient", New Object() {Subject, Matter, ClientEmailId, PartyName}, Me.asSendMailFromClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnasSendMailFromClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.asSendMailFromClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asSendMailFromClientCompleted(Me, New asSendMailFromClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadFileOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadFileOnServer(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String) As String
            ' The base64Binary DataType on the parameter makes the bytes travel as Base64 text,
            ' which grows by a third. For example, a 300,000-byte file becomes 400,000 characters
            ' before the file name and SOAP envelope are added.
            Dim results() As Object = Me.Invoke("asUploadFileOnServer", New Object() {asFileInBinaryFormat, asFileName})
            ' Index 0 holds the service's string reply for the upload.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asUploadFileOnServerAsync(ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String)
            ' This overload has no DataType attribute, but the encoding is unchanged, because
            ' InvokeAsync serializes against the synchronous asUploadFileOnServer method's
            ' metadata.
            Me.asUploadFileOnServerAsync(asFileInBinaryFormat, asFileName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asUploadFileOnServerAsync(ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String, ByVal userState As Object)
            If (Me.asUploadFileOnServerOperationCompleted Is Nothing) Then
                Me.asUploadFileOnServerOperationCompleted = AddressOf Me.OnasUploadFileOnServerOperationCompleted
            End If
            ' The byte array is passed by reference into the object array, so changing its
            ' contents before the request is serialized would change what is sent.
            Me.InvokeAsync("asUploadFileOnServer", New Object() {asFileInBinaryFormat, asFileName}, Me.asUploadFileOnServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnasUploadFileOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadFileOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per upload; a large file delays this event until the whole Base64
                ' body has been sent and the reply read.
                RaiseEvent asUploadFileOnServerCompleted(Me, New asUploadFileOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
    
End Namespace
