' Extends the pmsWebService SOAP client proxy with calls to remote operations that take string
' arguments, mostly licno plus either filename or tablename, and return either a string or a byte
' array. Each operation comes in three forms: a blocking function, a pair of Async overloads, and
' a private completion callback. The blocking function sends the request through the inherited
' Invoke and hands back the first result. The Async overloads create the operation's callback
' delegate on first use and start the request with InvokeAsync. When the reply arrives, the
' callback wraps it in an operation-specific event-args object and raises the matching Completed
' event, but only if a handler is attached.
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
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces all use tempuri.org. Literal use
        ''' with Wrapped style sends the parameters as plain XML child elements inside one element
        ''' named after the operation, so the server must expose the same operation name and
        ''' parameter names in that namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmChangeFlagForDeletedInvoices", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmChangeFlagForDeletedInvoices(ByVal filename As String, ByVal licNo As String) As String
            ' Invoke locates this method's SOAP metadata by the name string, so the string must
            ' stay identical to the function name. The argument array must list the values in the
            ' same order as the declared parameters, filename first and licNo second, because they
            ' are serialized by position.
            Dim results() As Object = Me.Invoke("dmChangeFlagForDeletedInvoices", New Object() {filename, licNo})
            ' For a function result, Invoke returns an object array whose element 0 is the return
            ' value. If the reply carries no value, element 0 is Nothing and the cast returns
            ' Nothing instead of failing. A SOAP fault or transport error is raised as an
            ' exception by Invoke, so no value is returned in that case.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as the user state, so a caller cannot tell this request
        ''' apart from other concurrent ones using userState or cancel it by state.
        ''' </summary>
        Public Overloads Sub dmChangeFlagForDeletedInvoicesAsync(ByVal filename As String, ByVal licNo As String)
            Me.dmChangeFlagForDeletedInvoicesAsync(filename, licNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking and returns at once. The reply is delivered later
        ''' through dmChangeFlagForDeletedInvoicesCompleted. userState travels with the request and
        ''' comes back in the event args, so concurrent calls can be matched to their replies.
        ''' </summary>
        Public Overloads Sub dmChangeFlagForDeletedInvoicesAsync(ByVal filename As String, ByVal licNo As String, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call and then
            ' reused by every later call on this proxy instance, which avoids allocating a new
            ' delegate for each request.
            If (Me.dmChangeFlagForDeletedInvoicesOperationCompleted Is Nothing) Then
                Me.dmChangeFlagForDeletedInvoicesOperationCompleted = AddressOf Me.OndmChangeFlagForDeletedInvoicesOperationCompleted
            End If
            ' The operation name and the ordered argument array follow the same rules as the
            ' blocking Invoke call above. The callback runs after the response or error has been
            ' received.
            Me.InvokeAsync("dmChangeFlagForDeletedInvoices", New Object() {filename, licNo}, Me.dmChangeFlagForDeletedInvoicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome of every asynchronous dmChangeFlagForDeletedInvoices call and turns
        ''' it into the public event.
        ''' </summary>
        Private Sub OndmChangeFlagForDeletedInvoicesOperationCompleted(ByVal arg As Object)
            ' The Event declaration provides this hidden backing field, which is Nothing while no
            ' handler is attached. In that case the result, any error and the cancellation flag
            ' are all discarded without notice.
            If (Not (Me.dmChangeFlagForDeletedInvoicesCompletedEvent) Is Nothing) Then
                ' The framework passes an InvokeCompletedEventArgs as the callback argument. It is
                ' cast here to reach the result array, the error and the cancellation flag.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, the Error, the Cancelled flag and the caller's UserState
                ' are passed unchanged into the operation-specific args type. Handlers should
                ' check Error and Cancelled before using the result.
                RaiseEvent dmChangeFlagForDeletedInvoicesCompleted(Me, New dmChangeFlagForDeletedInvoicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same SOAP settings as the other operations, for an operation that takes only licno and
        ''' returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmGetBillSetName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmGetBillSetName(ByVal licno As String) As String
            ' The single-element array carries licno as the only parameter. The name string must
            ' match this function's name for Invoke to find its SOAP metadata.
            Dim results() As Object = Me.Invoke("dmGetBillSetName", New Object() {licno})
            ' Element 0 of the reply array is cast to String. A missing value comes back as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state. Callers that need to match or cancel concurrent requests
        ''' should use the two-argument overload.
        ''' </summary>
        Public Overloads Sub dmGetBillSetNameAsync(ByVal licno As String)
            Me.dmGetBillSetNameAsync(licno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy delegate setup and InvokeAsync pattern as the other Async methods.
        ''' The reply arrives through dmGetBillSetNameCompleted.
        ''' </summary>
        Public Overloads Sub dmGetBillSetNameAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.dmGetBillSetNameOperationCompleted Is Nothing) Then
                Me.dmGetBillSetNameOperationCompleted = AddressOf Me.OndmGetBillSetNameOperationCompleted
            End If
            Me.InvokeAsync("dmGetBillSetName", New Object() {licno}, Me.dmGetBillSetNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached to dmGetBillSetNameCompleted, the outcome, including any
        ''' error, is dropped.
        ''' </summary>
        Private Sub OndmGetBillSetNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmGetBillSetNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the result array, error, cancellation flag and user state into
                ' dmGetBillSetNameCompletedEventArgs for the event's handlers.
                RaiseEvent dmGetBillSetNameCompleted(Me, New dmGetBillSetNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the string operations, this one declares no parameters, so the request element is
        ''' empty apart from its wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmDownloadBillSettingPmsw", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmDownloadBillSettingPmsw() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' New Object(-1) {} creates an array whose upper bound is -1, meaning zero elements.
            ' This matches the operation having no parameters.
            Dim results() As Object = Me.Invoke("dmDownloadBillSettingPmsw", New Object(-1) {})
            ' Element 0 is the decoded byte array. If the response element is absent, the cast
            ' yields Nothing, so callers should check for Nothing before reading the length.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state. This is the only argument the underlying overload
        ''' takes apart from the operation itself.
        ''' </summary>
        Public Overloads Sub dmDownloadBillSettingPmswAsync()
            Me.dmDownloadBillSettingPmswAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The only argument is the optional userState, since the operation itself takes no
        ''' parameters.
        ''' </summary>
        Public Overloads Sub dmDownloadBillSettingPmswAsync(ByVal userState As Object)
            If (Me.dmDownloadBillSettingPmswOperationCompleted Is Nothing) Then
                Me.dmDownloadBillSettingPmswOperationCompleted = AddressOf Me.OndmDownloadBillSettingPmswOperationCompleted
            End If
            ' The same empty argument array is sent here as in the blocking call. The byte-array
            ' result comes back through the completion callback.
            Me.InvokeAsync("dmDownloadBillSettingPmsw", New Object(-1) {}, Me.dmDownloadBillSettingPmswOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the parameterless download. If no handler is attached, the
        ''' downloaded bytes and any error are discarded.
        ''' </summary>
        Private Sub OndmDownloadBillSettingPmswOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmDownloadBillSettingPmswCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array still holds the decoded byte array in element 0, now inside
                ' dmDownloadBillSettingPmswCompletedEventArgs.
                RaiseEvent dmDownloadBillSettingPmswCompleted(Me, New dmDownloadBillSettingPmswCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A licno-taking operation whose response, like the parameterless download, is base64 data
        ''' decoded into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmAutoDownloadXmlFileToWnd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmAutoDownloadXmlFileToWnd(ByVal licno As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' licno is the only element of the argument array. Invoke serializes it under the
            ' parameter name declared on this function.
            Dim results() As Object = Me.Invoke("dmAutoDownloadXmlFileToWnd", New Object() {licno})
            ' Element 0 is cast to a byte array. An absent element yields Nothing, while an empty
            ' base64 element yields a zero-length array.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub dmAutoDownloadXmlFileToWndAsync(ByVal licno As String)
            Me.dmAutoDownloadXmlFileToWndAsync(licno, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate for this operation is stored in its own field, so its completions never
        ''' reach another operation's event.
        ''' </summary>
        Public Overloads Sub dmAutoDownloadXmlFileToWndAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.dmAutoDownloadXmlFileToWndOperationCompleted Is Nothing) Then
                Me.dmAutoDownloadXmlFileToWndOperationCompleted = AddressOf Me.OndmAutoDownloadXmlFileToWndOperationCompleted
            End If
            Me.InvokeAsync("dmAutoDownloadXmlFileToWnd", New Object() {licno}, Me.dmAutoDownloadXmlFileToWndOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for dmAutoDownloadXmlFileToWnd. As elsewhere, it raises the event
        ''' only when a handler is attached.
        ''' </summary>
        Private Sub OndmAutoDownloadXmlFileToWndOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmAutoDownloadXmlFileToWndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded bytes, error, cancellation flag and user state are carried into
                ' dmAutoDownloadXmlFileToWndCompletedEventArgs.
                RaiseEvent dmAutoDownloadXmlFileToWndCompleted(Me, New dmAutoDownloadXmlFileToWndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action keeps the underscore from the operation name. It must match the server
        ''' operation exactly, so the name cannot be shortened.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmAutoDownloadXmlFileToWnd_Money", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmAutoDownloadXmlFileToWnd_Money(ByVal licno As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The name string includes the underscore suffix and must stay identical to this
            ' function's name. licno is the only argument.
            Dim results() As Object = Me.Invoke("dmAutoDownloadXmlFileToWnd_Money", New Object() {licno})
            ' Returns the base64-decoded bytes from element 0, or Nothing if the element is
            ' absent.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub dmAutoDownloadXmlFileToWnd_MoneyAsync(ByVal licno As String)
            Me.dmAutoDownloadXmlFileToWnd_MoneyAsync(licno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, creating the callback delegate on first use as the
        ''' other operations do.
        ''' </summary>
        Public Overloads Sub dmAutoDownloadXmlFileToWnd_MoneyAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.dmAutoDownloadXmlFileToWnd_MoneyOperationCompleted Is Nothing) Then
                Me.dmAutoDownloadXmlFileToWnd_MoneyOperationCompleted = AddressOf Me.OndmAutoDownloadXmlFileToWnd_MoneyOperationCompleted
            End If
            Me.InvokeAsync("dmAutoDownloadXmlFileToWnd_Money", New Object() {licno}, Me.dmAutoDownloadXmlFileToWnd_MoneyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached to dmAutoDownloadXmlFileToWnd_MoneyCompleted, the result and
        ''' any error are discarded.
        ''' </summary>
        Private Sub OndmAutoDownloadXmlFileToWnd_MoneyOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmAutoDownloadXmlFileToWnd_MoneyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmAutoDownloadXmlFileToWnd_MoneyCompleted(Me, New dmAutoDownloadXmlFileToWnd_MoneyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This and the table-details operations that follow share one signature: licno and
        ''' tablename in, a string out. They differ only in the operation name sent to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetails(ByVal licno As String, ByVal tablename As String) As String
            ' The argument order is licno then tablename, matching the parameter order, because
            ' values are mapped by position.
            Dim results() As Object = Me.Invoke("mpReturnTableDetails", New Object() {licno, tablename})
            ' The string reply is returned as received. Any parsing of its contents is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both parameters go into the argument array in the same order as in the blocking call,
        ''' and the reply is raised through mpReturnTableDetailsCompleted.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsOperationCompleted = AddressOf Me.OnmpReturnTableDetailsOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetails", New Object() {licno, tablename}, Me.mpReturnTableDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for mpReturnTableDetails. Without a handler, the outcome is not
        ''' reported anywhere.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsCompleted(Me, New mpReturnTableDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same licno and tablename contract as mpReturnTableDetails, but a distinct SOAP action
        ''' routes the request to a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsMoney", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsMoney(ByVal licno As String, ByVal tablename As String) As String
            ' The name string and argument order must match the function name and its parameter
            ' order.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsMoney", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsMoneyAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsMoneyAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps its own delegate field, so its completions are raised only through
        ''' mpReturnTableDetailsMoneyCompleted.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsMoneyAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsMoneyOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsMoneyOperationCompleted = AddressOf Me.OnmpReturnTableDetailsMoneyOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsMoney", New Object() {licno, tablename}, Me.mpReturnTableDetailsMoneyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, the string result and any error are dropped.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsMoneyOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsMoneyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsMoneyCompleted(Me, New mpReturnTableDetailsMoneyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A further licno and tablename operation returning a string, with its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsPurchase", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsPurchase(ByVal licno As String, ByVal tablename As String) As String
            ' Uses the same positional argument array, licno then tablename.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsPurchase", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsPurchaseAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsPurchaseAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is filled once per proxy instance and reused for later calls.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsPurchaseAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsPurchaseOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsPurchaseOperationCompleted = AddressOf Me.OnmpReturnTableDetailsPurchaseOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsPurchase", New Object() {licno, tablename}, Me.mpReturnTableDetailsPurchaseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises mpReturnTableDetailsPurchaseCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsPurchaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsPurchaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsPurchaseCompleted(Me, New mpReturnTableDetailsPurchaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name, including its lowercase "in" suffix, must match the server's name
        ''' exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsTransferin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsTransferin(ByVal licno As String, ByVal tablename As String) As String
            ' The name string mirrors the function name character for character, case included.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsTransferin", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsTransferinAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsTransferinAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, and the reply arrives through
        ''' mpReturnTableDetailsTransferinCompleted.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsTransferinAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsTransferinOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsTransferinOperationCompleted = AddressOf Me.OnmpReturnTableDetailsTransferinOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsTransferin", New Object() {licno, tablename}, Me.mpReturnTableDetailsTransferinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a handler, the result and any error are discarded.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsTransferinOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsTransferinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsTransferinCompleted(Me, New mpReturnTableDetailsTransferinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The counterpart operation with the "out" suffix. It has the same signature but a
        ''' separate SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsTransferout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsTransferout(ByVal licno As String, ByVal tablename As String) As String
            ' licno then tablename, sent under this operation's name.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsTransferout", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsTransferoutAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsTransferoutAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created lazily and stored in this operation's own field.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsTransferoutAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsTransferoutOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsTransferoutOperationCompleted = AddressOf Me.OnmpReturnTableDetailsTransferoutOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsTransferout", New Object() {licno, tablename}, Me.mpReturnTableDetailsTransferoutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the event only when a handler is attached.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsTransferoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsTransferoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsTransferoutCompleted(Me, New mpReturnTableDetailsTransferoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another licno and tablename operation returning a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsJournal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsJournal(ByVal licno As String, ByVal tablename As String) As String
            ' The name string must match the function name so Invoke finds the right SOAP
            ' metadata.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsJournal", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsJournalAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsJournalAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, with completion through
        ''' mpReturnTableDetailsJournalCompleted.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsJournalAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsJournalOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsJournalOperationCompleted = AddressOf Me.OnmpReturnTableDetailsJournalOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsJournal", New Object() {licno, tablename}, Me.mpReturnTableDetailsJournalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, the outcome is dropped.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsJournalOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsJournalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsJournalCompleted(Me, New mpReturnTableDetailsJournalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action for the Voucher variant of the table-details call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsVoucher", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsVoucher(ByVal licno As String, ByVal tablename As String) As String
            ' Same positional argument array as the other table-details calls.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsVoucher", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsVoucherAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsVoucherAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is set once per instance, then reused.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsVoucherAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsVoucherOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsVoucherOperationCompleted = AddressOf Me.OnmpReturnTableDetailsVoucherOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsVoucher", New Object() {licno, tablename}, Me.mpReturnTableDetailsVoucherOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises mpReturnTableDetailsVoucherCompleted only when it has handlers.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsVoucherOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsVoucherCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsVoucherCompleted(Me, New mpReturnTableDetailsVoucherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action for the Credit variant. It has the same signature as its siblings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsCredit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsCredit(ByVal licno As String, ByVal tablename As String) As String
            ' Arguments are sent in declared order, licno then tablename.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsCredit", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsCreditAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsCreditAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, with completion through
        ''' mpReturnTableDetailsCreditCompleted.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsCreditAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsCreditOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsCreditOperationCompleted = AddressOf Me.OnmpReturnTableDetailsCreditOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsCredit", New Object() {licno, tablename}, Me.mpReturnTableDetailsCreditOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a handler, the result and any error are discarded.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsCreditOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsCreditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsCreditCompleted(Me, New mpReturnTableDetailsCreditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action for the Debit variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsDebit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsDebit(ByVal licno As String, ByVal tablename As String) As String
            ' The name string must stay identical to the function name.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsDebit", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsDebitAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsDebitAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is filled lazily on the first asynchronous call.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsDebitAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsDebitOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsDebitOperationCompleted = AddressOf Me.OnmpReturnTableDetailsDebitOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsDebit", New Object() {licno, tablename}, Me.mpReturnTableDetailsDebitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the Debit completion event only if a handler is attached.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsDebitOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsDebitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsDebitCompleted(Me, New mpReturnTableDetailsDebitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action for the Stock variant, with the same licno and tablename contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsStock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsStock(ByVal licno As String, ByVal tablename As String) As String
            ' Same positional argument array as the other table-details calls.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsStock", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsStockAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsStockAsync(licno, tablename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, with completion through
        ''' mpReturnTableDetailsStockCompleted.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsStockAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsStockOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsStockOperationCompleted = AddressOf Me.OnmpReturnTableDetailsStockOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsStock", New Object() {licno, tablename}, Me.mpReturnTableDetailsStockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, the outcome is dropped.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsStockCompleted(Me, New mpReturnTableDetailsStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action for the Party variant of the table-details call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsParty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsParty(ByVal licno As String, ByVal tablename As String) As String
            ' licno then tablename, sent under the name mpReturnTableDetailsParty.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsParty", New Object() {licno, tablename})
            ' Returns the string in element 0, or Nothing if the reply carries no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the three-argument mpReturnTableDetailsPartyAsync
        ''' overload, so the request cannot be matched or cancelled by state.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsPartyAsync(ByVal licno As String, ByVal tablename As String)
            Me.mpReturnTableDetailsPartyAsync(licno, tablename, Nothing)
        End Sub
        
    End Class
    
End Namespace
