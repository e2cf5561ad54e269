' Client-side SOAP proxy methods of the pmsWebService class that call a remote web service to send
' SMS messages, record SMS history, check duplicate licences and users, read allowances, and
' upload or list files and bills held remotely. Each remote operation has a blocking method that
' passes its arguments to the base class Invoke; the functions cast the first element of the
' returned array, and the two Subs ignore it. The async path runs from the overload without
' userState to the one with it, which creates and caches a callback delegate in a per-operation
' field on first use and then calls InvokeAsync. When the call ends, the library runs that
' operation's private handler, which wraps the outcome in event args and raises the Completed
' event. Option Strict Off allows implicit narrowing and late binding in this file, yet every
' returned value here is converted with an explicit CType.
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
        
        ''' <summary>
        ''' The first argument is the SOAPAction header value. Literal use with Wrapped style sends
        ''' both parameters as child elements of one element named after the operation. The base
        ''' class finds this metadata by the name string given to Invoke and InvokeAsync, so
        ''' renaming this function without changing those strings breaks both the blocking and the
        ''' async paths.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asSendSMSFromClientInvoices", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asSendSMSFromClientInvoices(ByVal mobile As String, ByVal smstext As String) As String
            ' Invoke maps the array to this function's parameters by position, blocks until the
            ' response arrives, and returns the return value first. A SOAP fault from the server
            ' is thrown here as an exception, not returned. Swapping mobile and smstext would
            ' still compile but would send them in each other's place.
            Dim results() As Object = Me.Invoke("asSendSMSFromClientInvoices", New Object() {mobile, smstext})
            ' CType throws InvalidCastException if the element is not a String; a Nothing element
            ' yields Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the Completed event cannot tell this call apart from
        ''' other calls started through this overload.
        ''' </summary>
        Public Overloads Sub asSendSMSFromClientInvoicesAsync(ByVal mobile As String, ByVal smstext As String)
            Me.asSendSMSFromClientInvoicesAsync(mobile, smstext, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged as the Completed event's UserState, so a caller that
        ''' starts several sends can match each result to its request.
        ''' </summary>
        Public Overloads Sub asSendSMSFromClientInvoicesAsync(ByVal mobile As String, ByVal smstext As String, ByVal userState As Object)
            ' The callback delegate is built on the first async call made on this proxy instance
            ' and reused by every later call.
            If (Me.asSendSMSFromClientInvoicesOperationCompleted Is Nothing) Then
                Me.asSendSMSFromClientInvoicesOperationCompleted = AddressOf Me.OnasSendSMSFromClientInvoicesOperationCompleted
            End If
            ' Returns at once while the request runs in the background. The library then posts the
            ' cached delegate through the synchronization context captured at this call, so a call
            ' started on a UI thread completes on that thread.
            Me.InvokeAsync("asSendSMSFromClientInvoices", New Object() {mobile, smstext}, Me.asSendSMSFromClientInvoicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives, boxed as Object, the InvokeCompletedEventArgs that the library hands to the
        ''' callback delegate, and turns it into this operation's typed event.
        ''' </summary>
        Private Sub OnasSendSMSFromClientInvoicesOperationCompleted(ByVal arg As Object)
            ' asSendSMSFromClientInvoicesCompletedEvent is the hidden backing field Visual Basic
            ' generates for the event. It is Nothing while no handler is attached, and in that
            ' case the reply and any error are dropped silently.
            If (Not (Me.asSendSMSFromClientInvoicesCompletedEvent) Is Nothing) Then
                ' The cast holds for the argument InvokeAsync supplies; any other object would
                ' raise InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as received, so
                ' subscribers should inspect Error before relying on the returned string.
                RaiseEvent asSendSMSFromClientInvoicesCompleted(Me, New asSendSMSFromClientInvoicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no parameters, so the request body holds only the empty wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetMaxLimitOFSMSForCPanel", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetMaxLimitOFSMSForCPanel() As Integer
            ' New Object(-1) {} declares an array with upper bound -1, which means zero elements,
            ' matching the operation's empty parameter list.
            Dim results() As Object = Me.Invoke("asGetMaxLimitOFSMSForCPanel", New Object(-1) {})
            ' Unboxes the reply as an Integer. Under Visual Basic rules a Nothing element would
            ' convert to 0, so a zero result does not by itself show that the server sent zero.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub asGetMaxLimitOFSMSForCPanelAsync()
            Me.asGetMaxLimitOFSMSForCPanelAsync(Nothing)
        End Sub
        
        Public Overloads Sub asGetMaxLimitOFSMSForCPanelAsync(ByVal userState As Object)
            ' The delegate field is filled once per proxy instance and reused by later calls.
            If (Me.asGetMaxLimitOFSMSForCPanelOperationCompleted Is Nothing) Then
                Me.asGetMaxLimitOFSMSForCPanelOperationCompleted = AddressOf Me.OnasGetMaxLimitOFSMSForCPanelOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call, and the result arrives
            ' later through the handler below.
            Me.InvokeAsync("asGetMaxLimitOFSMSForCPanel", New Object(-1) {}, Me.asGetMaxLimitOFSMSForCPanelOperationCompleted, userState)
        End Sub
        
        Private Sub OnasGetMaxLimitOFSMSForCPanelOperationCompleted(ByVal arg As Object)
            ' If no subscriber is attached to asGetMaxLimitOFSMSForCPanelCompleted, the limit
            ' value is discarded.
            If (Not (Me.asGetMaxLimitOFSMSForCPanelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw Results array, and the integer sits at index 0 as in
                ' the blocking call.
                RaiseEvent asGetMaxLimitOFSMSForCPanelCompleted(Me, New asGetMaxLimitOFSMSForCPanelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns nothing, so it is a Sub and the caller reads no reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asSaveSMSHistory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub asSaveSMSHistory(ByVal RegNo As String, ByVal MobileNo As String, ByVal SMSText As String, ByVal SMSFrom As String, ByVal FromComputer As String, ByVal OperatorName As String)
            ' The array Invoke returns is ignored, and success shows only as the absence of an
            ' exception. The six strings go in exactly the order of the parameter list, so
            ' reordering them would send values in the wrong fields.
            Me.Invoke("asSaveSMSHistory", New Object() {RegNo, MobileNo, SMSText, SMSFrom, FromComputer, OperatorName})
        End Sub
        
        Public Overloads Sub asSaveSMSHistoryAsync(ByVal RegNo As String, ByVal MobileNo As String, ByVal SMSText As String, ByVal SMSFrom As String, ByVal FromComputer As String, ByVal OperatorName As String)
            ' Forwards all six strings and a Nothing userState.
            Me.asSaveSMSHistoryAsync(RegNo, MobileNo, SMSText, SMSFrom, FromComputer, OperatorName, Nothing)
        End Sub
        
        Public Overloads Sub asSaveSMSHistoryAsync(ByVal RegNo As String, ByVal MobileNo As String, ByVal SMSText As String, ByVal SMSFrom As String, ByVal FromComputer As String, ByVal OperatorName As String, ByVal userState As Object)
            ' Creates the delegate field only on the first async save and reuses it afterwards.
            If (Me.asSaveSMSHistoryOperationCompleted Is Nothing) Then
                Me.asSaveSMSHistoryOperationCompleted = AddressOf Me.OnasSaveSMSHistoryOperationCompleted
            End If
            ' The argument array must list the six values in the same order as the blocking call's
            ' array.
            Me.InvokeAsync("asSaveSMSHistory", New Object() {RegNo, MobileNo, SMSText, SMSFrom, FromComputer, OperatorName}, Me.asSaveSMSHistoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnasSaveSMSHistoryOperationCompleted(ByVal arg As Object)
            ' With no handler attached to asSaveSMSHistoryCompleted, a failed save passes
            ' unnoticed.
            If (Not (Me.asSaveSMSHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Because the operation returns nothing, the handler raises a plain
                ' AsyncCompletedEventArgs carrying only error, cancellation and userState, and
                ' does not pass on the Results array.
                RaiseEvent asSaveSMSHistoryCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpCheckDuplicateLicence", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpCheckDuplicateLicence(ByVal licenno As String) As String
            ' The reply is a string whose meaning the server defines; the proxy returns it without
            ' interpreting it.
            Dim results() As Object = Me.Invoke("mpCheckDuplicateLicence", New Object() {licenno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpCheckDuplicateLicenceAsync(ByVal licenno As String)
            ' Starts the check with a Nothing userState.
            Me.mpCheckDuplicateLicenceAsync(licenno, Nothing)
        End Sub
        
        Public Overloads Sub mpCheckDuplicateLicenceAsync(ByVal licenno As String, ByVal userState As Object)
            ' Builds the callback delegate once per instance.
            If (Me.mpCheckDuplicateLicenceOperationCompleted Is Nothing) Then
                Me.mpCheckDuplicateLicenceOperationCompleted = AddressOf Me.OnmpCheckDuplicateLicenceOperationCompleted
            End If
            ' Returns before the server answers, and the answer arrives through
            ' mpCheckDuplicateLicenceCompleted.
            Me.InvokeAsync("mpCheckDuplicateLicence", New Object() {licenno}, Me.mpCheckDuplicateLicenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpCheckDuplicateLicenceOperationCompleted(ByVal arg As Object)
            ' Nothing in the backing field means no subscriber, so the check result is dropped.
            If (Not (Me.mpCheckDuplicateLicenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply for the event, and subscribers read it only after checking
                ' Error.
                RaiseEvent mpCheckDuplicateLicenceCompleted(Me, New mpCheckDuplicateLicenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpCheckDuplicateUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpCheckDuplicateUser(ByVal userid As String) As String
            ' A blocking round trip with one string argument; server faults surface here as
            ' exceptions.
            Dim results() As Object = Me.Invoke("mpCheckDuplicateUser", New Object() {userid})
            ' The reply string is passed through exactly as the server sent it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpCheckDuplicateUserAsync(ByVal userid As String)
            ' Convenience form that passes Nothing as userState.
            Me.mpCheckDuplicateUserAsync(userid, Nothing)
        End Sub
        
        Public Overloads Sub mpCheckDuplicateUserAsync(ByVal userid As String, ByVal userState As Object)
            ' The delegate is cached in its field after the first async call.
            If (Me.mpCheckDuplicateUserOperationCompleted Is Nothing) Then
                Me.mpCheckDuplicateUserOperationCompleted = AddressOf Me.OnmpCheckDuplicateUserOperationCompleted
            End If
            ' Sends userid positionally, as the blocking call does.
            Me.InvokeAsync("mpCheckDuplicateUser", New Object() {userid}, Me.mpCheckDuplicateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpCheckDuplicateUserOperationCompleted(ByVal arg As Object)
            ' No attached handler means the outcome is discarded.
            If (Not (Me.mpCheckDuplicateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged.
                RaiseEvent mpCheckDuplicateUserCompleted(Me, New mpCheckDuplicateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both Date values are serialized as xsd:dateTime and NoOfSMSHistory as xsd:long. The
        ''' server decides which values of asReturnType and asOrderBy it accepts, and the proxy
        ''' checks none of the six parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetClientsSMSDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetClientsSMSDetails(ByVal id As String, ByVal asReturnType As Integer, ByVal NoOfSMSHistory As Long, ByVal asOrderBy As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As System.Data.DataTable
            ' The six values go in parameter order. Swapping FromDate and ToDate would compile but
            ' would send a reversed range.
            Dim results() As Object = Me.Invoke("asGetClientsSMSDetails", New Object() {id, asReturnType, NoOfSMSHistory, asOrderBy, FromDate, ToDate})
            ' The reply is a new DataTable deserialized from the schema and rows in the response.
            ' CType fails if the element is of another type.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub asGetClientsSMSDetailsAsync(ByVal id As String, ByVal asReturnType As Integer, ByVal NoOfSMSHistory As Long, ByVal asOrderBy As Integer, ByVal FromDate As Date, ByVal ToDate As Date)
            ' Forwards every filter value unchanged and passes Nothing as userState.
            Me.asGetClientsSMSDetailsAsync(id, asReturnType, NoOfSMSHistory, asOrderBy, FromDate, ToDate, Nothing)
        End Sub
        
        Public Overloads Sub asGetClientsSMSDetailsAsync(ByVal id As String, ByVal asReturnType As Integer, ByVal NoOfSMSHistory As Long, ByVal asOrderBy As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal userState As Object)
            ' The delegate field is set only on the first async request.
            If (Me.asGetClientsSMSDetailsOperationCompleted Is Nothing) Then
                Me.asGetClientsSMSDetailsOperationCompleted = AddressOf Me.OnasGetClientsSMSDetailsOperationCompleted
            End If
            ' The argument array must match the blocking call's order element for element.
            Me.InvokeAsync("asGetClientsSMSDetails", New Object() {id, asReturnType, NoOfSMSHistory, asOrderBy, FromDate, ToDate}, Me.asGetClientsSMSDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnasGetClientsSMSDetailsOperationCompleted(ByVal arg As Object)
            ' When nobody subscribes to asGetClientsSMSDetailsCompleted, the table is discarded.
            If (Not (Me.asGetClientsSMSDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array, and the table sits at index 0.
                RaiseEvent asGetClientsSMSDetailsCompleted(Me, New asGetClientsSMSDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnCurrentAllowment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnCurrentAllowment(ByVal clientsno As String) As String
            ' Sends clientsno and blocks until the server replies or faults.
            Dim results() As Object = Me.Invoke("mpReturnCurrentAllowment", New Object() {clientsno})
            ' The allowance comes back as a string, not a number, so callers must convert it
            ' themselves.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnCurrentAllowmentAsync(ByVal clientsno As String)
            ' Passes Nothing as userState.
            Me.mpReturnCurrentAllowmentAsync(clientsno, Nothing)
        End Sub
        
        Public Overloads Sub mpReturnCurrentAllowmentAsync(ByVal clientsno As String, ByVal userState As Object)
            ' Creates the callback delegate once and keeps it for later calls.
            If (Me.mpReturnCurrentAllowmentOperationCompleted Is Nothing) Then
                Me.mpReturnCurrentAllowmentOperationCompleted = AddressOf Me.OnmpReturnCurrentAllowmentOperationCompleted
            End If
            ' The reply is delivered later through mpReturnCurrentAllowmentCompleted.
            Me.InvokeAsync("mpReturnCurrentAllowment", New Object() {clientsno}, Me.mpReturnCurrentAllowmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnCurrentAllowmentOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached, and the reply is
            ' then lost.
            If (Not (Me.mpReturnCurrentAllowmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the four completion values to the typed event args.
                RaiseEvent mpReturnCurrentAllowmentCompleted(Me, New mpReturnCurrentAllowmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asSaveSMSDataIfSMSSent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub asSaveSMSDataIfSMSSent(ByVal asPartyReg As String)
            ' A void operation, so the returned array is ignored and a fault is the only sign of
            ' failure.
            Me.Invoke("asSaveSMSDataIfSMSSent", New Object() {asPartyReg})
        End Sub
        
        Public Overloads Sub asSaveSMSDataIfSMSSentAsync(ByVal asPartyReg As String)
            ' Starts the call with a Nothing userState.
            Me.asSaveSMSDataIfSMSSentAsync(asPartyReg, Nothing)
        End Sub
        
        Public Overloads Sub asSaveSMSDataIfSMSSentAsync(ByVal asPartyReg As String, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.asSaveSMSDataIfSMSSentOperationCompleted Is Nothing) Then
                Me.asSaveSMSDataIfSMSSentOperationCompleted = AddressOf Me.OnasSaveSMSDataIfSMSSentOperationCompleted
            End If
            ' asPartyReg is the only argument sent.
            Me.InvokeAsync("asSaveSMSDataIfSMSSent", New Object() {asPartyReg}, Me.asSaveSMSDataIfSMSSentOperationCompleted, userState)
        End Sub
        
        Private Sub OnasSaveSMSDataIfSMSSentOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, an error from this call is never seen.
            If (Not (Me.asSaveSMSDataIfSMSSentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because no reply value exists to carry.
                RaiseEvent asSaveSMSDataIfSMSSentCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSSendClientSMS_NEW", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSSendClientSMS_NEW(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
            ' The four strings are sent positionally, so asClientURL must stay last to match the
            ' parameter list.
            Dim results() As Object = Me.Invoke("asWSSendClientSMS_NEW", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL})
            ' Returns the server's string reply uninterpreted.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSSendClientSMS_NEWAsync(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String)
            ' Passes Nothing as userState.
            Me.asWSSendClientSMS_NEWAsync(asPartyReg, asMobileNo, asMessageToSend, asClientURL, Nothing)
        End Sub
        
        Public Overloads Sub asWSSendClientSMS_NEWAsync(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String, ByVal userState As Object)
            ' Builds the callback delegate only when the field is still Nothing.
            If (Me.asWSSendClientSMS_NEWOperationCompleted Is Nothing) Then
                Me.asWSSendClientSMS_NEWOperationCompleted = AddressOf Me.OnasWSSendClientSMS_NEWOperationCompleted
            End If
            ' Returns at once, and the reply arrives on asWSSendClientSMS_NEWCompleted.
            Me.InvokeAsync("asWSSendClientSMS_NEW", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL}, Me.asWSSendClientSMS_NEWOperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSSendClientSMS_NEWOperationCompleted(ByVal arg As Object)
            ' No handler means the send result is discarded.
            If (Not (Me.asWSSendClientSMS_NEWCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw results together with error, cancellation and userState.
                RaiseEvent asWSSendClientSMS_NEWCompleted(Me, New asWSSendClientSMS_NEWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary element type sends the byte array as base64 text of about 4/3 its raw
        ''' size, so a 3,000-byte file becomes 4,000 characters. The whole file goes in one request
        ''' body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadFileOnPMSCLOUD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadFileOnPMSCLOUD(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String, ByVal asRegNo As String) As String
            ' The array order of bytes, then name, then registration number must match the
            ' parameter list.
            Dim results() As Object = Me.Invoke("asUploadFileOnPMSCLOUD", New Object() {asFileInBinaryFormat, asFileName, asRegNo})
            ' Returns the server's string reply uninterpreted.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUploadFileOnPMSCLOUDAsync(ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String, ByVal asRegNo As String)
            ' Forwards the whole byte array with a Nothing userState.
            Me.asUploadFileOnPMSCLOUDAsync(asFileInBinaryFormat, asFileName, asRegNo, Nothing)
        End Sub
        
        Public Overloads Sub asUploadFileOnPMSCLOUDAsync(ByVal asFileInBinaryFormat() As Byte, ByVal asFileName As String, ByVal asRegNo As String, ByVal userState As Object)
            ' The completion delegate is created once per proxy instance.
            If (Me.asUploadFileOnPMSCLOUDOperationCompleted Is Nothing) Then
                Me.asUploadFileOnPMSCLOUDOperationCompleted = AddressOf Me.OnasUploadFileOnPMSCLOUDOperationCompleted
            End If
            ' The byte array is serialized when the background request runs, not at this call.
            Me.InvokeAsync("asUploadFileOnPMSCLOUD", New Object() {asFileInBinaryFormat, asFileName, asRegNo}, Me.asUploadFileOnPMSCLOUDOperationCompleted, userState)
        End Sub
        
        Private Sub OnasUploadFileOnPMSCLOUDOperationCompleted(ByVal arg As Object)
            ' If no subscriber is attached, the upload reply and any error are dropped.
            If (Not (Me.asUploadFileOnPMSCLOUDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the string reply from Results.
                RaiseEvent asUploadFileOnPMSCLOUDCompleted(Me, New asUploadFileOnPMSCLOUDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnRegistrationListFromPMSCloud", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnRegistrationListFromPMSCloud() As System.Data.DataTable
            ' No arguments are sent, so the empty array stands in for the parameter list.
            Dim results() As Object = Me.Invoke("asReturnRegistrationListFromPMSCloud", New Object(-1) {})
            ' Casts the deserialized DataTable, and fails if the element is of another type.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub asReturnRegistrationListFromPMSCloudAsync()
            ' Passes Nothing as userState.
            Me.asReturnRegistrationListFromPMSCloudAsync(Nothing)
        End Sub
        
        Public Overloads Sub asReturnRegistrationListFromPMSCloudAsync(ByVal userState As Object)
            ' Caches the delegate after the first async listing.
            If (Me.asReturnRegistrationListFromPMSCloudOperationCompleted Is Nothing) Then
                Me.asReturnRegistrationListFromPMSCloudOperationCompleted = AddressOf Me.OnasReturnRegistrationListFromPMSCloudOperationCompleted
            End If
            ' The same empty argument array is used as in the blocking form.
            Me.InvokeAsync("asReturnRegistrationListFromPMSCloud", New Object(-1) {}, Me.asReturnRegistrationListFromPMSCloudOperationCompleted, userState)
        End Sub
        
        Private Sub OnasReturnRegistrationListFromPMSCloudOperationCompleted(ByVal arg As Object)
            ' No handler attached means the list is discarded.
            If (Not (Me.asReturnRegistrationListFromPMSCloudCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The table reaches subscribers through the typed args built from Results.
                RaiseEvent asReturnRegistrationListFromPMSCloudCompleted(Me, New asReturnRegistrationListFromPMSCloudCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnRegistrationWiseFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnRegistrationWiseFiles(ByVal asRegNo As String) As System.Data.DataTable
            ' Sends one registration number and blocks until the table or a fault returns.
            Dim results() As Object = Me.Invoke("asReturnRegistrationWiseFiles", New Object() {asRegNo})
            ' The first element holds the table deserialized from the response.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub asReturnRegistrationWiseFilesAsync(ByVal asRegNo As String)
            ' Passes Nothing as userState.
            Me.asReturnRegistrationWiseFilesAsync(asRegNo, Nothing)
        End Sub
        
        Public Overloads Sub asReturnRegistrationWiseFilesAsync(ByVal asRegNo As String, ByVal userState As Object)
            ' Creates the delegate field once per instance.
            If (Me.asReturnRegistrationWiseFilesOperationCompleted Is Nothing) Then
                Me.asReturnRegistrationWiseFilesOperationCompleted = AddressOf Me.OnasReturnRegistrationWiseFilesOperationCompleted
            End If
            ' asRegNo is sent positionally, as in the blocking call.
            Me.InvokeAsync("asReturnRegistrationWiseFiles", New Object() {asRegNo}, Me.asReturnRegistrationWiseFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnasReturnRegistrationWiseFilesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the file table is lost.
            If (Not (Me.asReturnRegistrationWiseFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four completion values are forwarded unchanged.
                RaiseEvent asReturnRegistrationWiseFilesCompleted(Me, New asReturnRegistrationWiseFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnRegistrationAllWiseFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnRegistrationAllWiseFiles() As System.Data.DataTable
            ' Takes no parameters, unlike asReturnRegistrationWiseFiles, so it sends an empty
            ' array.
            Dim results() As Object = Me.Invoke("asReturnRegistrationAllWiseFiles", New Object(-1) {})
            ' The DataTable reply is cast from index 0.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub asReturnRegistrationAllWiseFilesAsync()
            ' Passes Nothing as userState.
            Me.asReturnRegistrationAllWiseFilesAsync(Nothing)
        End Sub
        
        Public Overloads Sub asReturnRegistrationAllWiseFilesAsync(ByVal userState As Object)
            ' Builds the callback delegate once and reuses it.
            If (Me.asReturnRegistrationAllWiseFilesOperationCompleted Is Nothing) Then
                Me.asReturnRegistrationAllWiseFilesOperationCompleted = AddressOf Me.OnasReturnRegistrationAllWiseFilesOperationCompleted
            End If
            ' The reply arrives through asReturnRegistrationAllWiseFilesCompleted.
            Me.InvokeAsync("asReturnRegistrationAllWiseFiles", New Object(-1) {}, Me.asReturnRegistrationAllWiseFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnasReturnRegistrationAllWiseFilesOperationCompleted(ByVal arg As Object)
            ' No handler attached means the table is dropped.
            If (Not (Me.asReturnRegistrationAllWiseFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results for subscribers, who should check Error first.
                RaiseEvent asReturnRegistrationAllWiseFilesCompleted(Me, New asReturnRegistrationAllWiseFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' buffer travels as base64 text and Offset as xsd:long beside it. The proxy neither
        ''' computes nor checks Offset, so the caller tracks it between successive calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadBillsOnCloud", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadBillsOnCloud(ByVal asFileNameToUpload As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long) As String
            ' The values go in the order name, bytes, offset to match the parameter list.
            Dim results() As Object = Me.Invoke("asUploadBillsOnCloud", New Object() {asFileNameToUpload, buffer, Offset})
            ' The server's string reply is returned as sent.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUploadBillsOnCloudAsync(ByVal asFileNameToUpload As String, ByVal buffer() As Byte, ByVal Offset As Long)
            ' Passes Nothing as userState.
            Me.asUploadBillsOnCloudAsync(asFileNameToUpload, buffer, Offset, Nothing)
        End Sub
        
        Public Overloads Sub asUploadBillsOnCloudAsync(ByVal asFileNameToUpload As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal userState As Object)
            ' The delegate is created on the first async call and kept in its field.
            If (Me.asUploadBillsOnCloudOperationCompleted Is Nothing) Then
                Me.asUploadBillsOnCloudOperationCompleted = AddressOf Me.OnasUploadBillsOnCloudOperationCompleted
            End If
            ' The buffer is serialized in the background, so changing the array before completion
            ' can alter what is sent.
            Me.InvokeAsync("asUploadBillsOnCloud", New Object() {asFileNameToUpload, buffer, Offset}, Me.asUploadBillsOnCloudOperationCompleted, userState)
        End Sub
        
        Private Sub OnasUploadBillsOnCloudOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadBillsOnCloudCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the string reply and completion state to subscribers.
                RaiseEvent asUploadBillsOnCloudCompleted(Me, New asUploadBillsOnCloudCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like asUploadBillsOnCloud, this sends one base64 block with an Offset the caller
        ''' supplies and the proxy does not check, but it also sends asRegNo as a fourth element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadPartialFileOnPMSCLOUD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadPartialFileOnPMSCLOUD(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' The four values go in parameter order: name, bytes, offset, registration number.
            Dim results() As Object = Me.Invoke("asUploadPartialFileOnPMSCLOUD", New Object() {asFileName, buffer, Offset, asRegNo})
            ' Returns the server's string reply uninterpreted.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUploadPartialFileOnPMSCLOUDAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            ' Passes Nothing as userState.
            Me.asUploadPartialFileOnPMSCLOUDAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        Public Overloads Sub asUploadPartialFileOnPMSCLOUDAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            ' Sets the completion delegate only if no earlier async upload on this instance has
            ' set it.
            If (Me.asUploadPartialFileOnPMSCLOUDOperationCompleted Is Nothing) Then
                Me.asUploadPartialFileOnPMSCLOUDOperationCompleted = AddressOf Me.OnasUploadPartialFileOnPMSCLOUDOperationCompleted
            End If
            ' Returns at once while the block is sent in the background, and the outcome goes to
            ' the cached delegate.
            Me.InvokeAsync("asUploadPartialFileOnPMSCLOUD", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadPartialFileOnPMSCLOUDOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
