' Client-side proxy calls for a SOAP web service, built on SoapHttpClientProtocol, covering table
' lookups, file moves, permission and company queries and order uploads keyed by a licno value.
' Each operation comes in two forms: a blocking function that calls Invoke and returns the first
' result as a String, and Async overloads that call InvokeAsync with a cached callback delegate.
' When the call finishes, that callback converts the protocol's InvokeCompletedEventArgs into an
' operation-specific completed event. The class is partial, so these members share one client
' instance's URL, credentials, pending-call table and cached delegate fields with the rest of the
' class.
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
        Public Overloads Sub mpReturnTableDetailsPartyAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and stored in a field, so
            ' every later call reuses the same delegate instead of allocating a new one.
            If (Me.mpReturnTableDetailsPartyOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsPartyOperationCompleted = AddressOf Me.OnmpReturnTableDetailsPartyOperationCompleted
            End If
            ' InvokeAsync looks up SOAP metadata by the method name string, so
            ' "mpReturnTableDetailsParty" must exactly match a SOAP-attributed method of this
            ' class. The object array is matched to that method's parameters by position. A
            ' non-Nothing userState identifies this pending call for CancelAsync and must not
            ' already belong to another pending call.
            Me.InvokeAsync("mpReturnTableDetailsParty", New Object() {licno, tablename}, Me.mpReturnTableDetailsPartyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts this callback through the synchronization context captured when the
        ''' call started. In a UI application that means the handler runs on the UI thread.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsPartyOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is Nothing when no handler is attached. In that case
            ' the result, including any error, is dropped without raising anything.
            If (Not (Me.mpReturnTableDetailsPartyCompletedEvent) Is Nothing) Then
                ' The protocol always hands this callback an InvokeCompletedEventArgs, so the cast
                ' from Object holds for callbacks that come from InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the return value at index 0. Error carries any SOAP fault or
                ' transport exception, and Cancelled is set when CancelAsync stopped the call. All
                ' four values are passed on unchanged, so handlers should check Error and
                ' Cancelled before reading the result.
                RaiseEvent mpReturnTableDetailsPartyCompleted(Me, New mpReturnTableDetailsPartyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsProduct(ByVal licno As String, ByVal tablename As String) As String
            ' The attribute above uses Wrapped, Literal style, so the request body is one element
            ' named after the method with child elements named licno and tablename. Renaming a
            ' parameter changes the XML sent to the server. Invoke blocks until the response
            ' arrives and throws on a SOAP fault or network failure instead of returning.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsProduct", New Object() {licno, tablename})
            ' Invoke returns the response's out values as an array whose first slot is the return
            ' value. If the service returns nothing, the result is Nothing rather than an empty
            ' string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsProductAsync(ByVal licno As String, ByVal tablename As String)
            ' Passing Nothing as userState skips the uniqueness check, so several calls of this
            ' operation can be pending at once. Such calls cannot be targeted individually by
            ' CancelAsync.
            Me.mpReturnTableDetailsProductAsync(licno, tablename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsProductAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            ' The same lazy, cached-delegate rule as the other async members applies, with a
            ' separate field for each operation so their callbacks never mix.
            If (Me.mpReturnTableDetailsProductOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsProductOperationCompleted = AddressOf Me.OnmpReturnTableDetailsProductOperationCompleted
            End If
            ' The name string must stay in step with the synchronous mpReturnTableDetailsProduct,
            ' because the async call borrows that method's SOAP attribute for the SOAPAction and
            ' namespaces.
            Me.InvokeAsync("mpReturnTableDetailsProduct", New Object() {licno, tablename}, Me.mpReturnTableDetailsProductOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs after the product lookup finishes or fails and raises the product-specific
        ''' completed event only when a handler is attached.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsProductOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go into the operation-specific args
                ' type, so a handler tells concurrent calls apart by the UserState it supplied.
                RaiseEvent mpReturnTableDetailsProductCompleted(Me, New mpReturnTableDetailsProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsOperator", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsOperator(ByVal licno As String, ByVal tablename As String) As String
            ' This has the same two-string wire shape as the product lookup and differs only in
            ' the SOAPAction and the wrapper element name.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsOperator", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsOperatorAsync(ByVal licno As String, ByVal tablename As String)
            ' This delegates to the userState overload with Nothing, so fire-and-forget callers
            ' share one code path with stateful callers.
            Me.mpReturnTableDetailsOperatorAsync(licno, tablename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsOperatorAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsOperatorOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsOperatorOperationCompleted = AddressOf Me.OnmpReturnTableDetailsOperatorOperationCompleted
            End If
            ' The argument order licno then tablename must match the synchronous method's
            ' signature, because values are bound to parameters by position.
            Me.InvokeAsync("mpReturnTableDetailsOperator", New Object() {licno, tablename}, Me.mpReturnTableDetailsOperatorOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsOperatorOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsOperatorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operator completed event carries the raw Results array. The string result is
                ' at index 0 when Error is Nothing and Cancelled is False.
                RaiseEvent mpReturnTableDetailsOperatorCompleted(Me, New mpReturnTableDetailsOperatorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpMoveFileToProcessAfterDownload", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpMoveFileToProcessAfterDownload(ByVal licno As String, ByVal tablename As String) As String
            ' Although the operation takes a tablename argument like the lookups, it is still a
            ' blocking call. The server's answer comes back only as the string in results(0).
            Dim results() As Object = Me.Invoke("mpMoveFileToProcessAfterDownload", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpMoveFileToProcessAfterDownloadAsync(ByVal licno As String, ByVal tablename As String)
            ' This overload is a convenience entry that sends Nothing as userState.
            Me.mpMoveFileToProcessAfterDownloadAsync(licno, tablename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpMoveFileToProcessAfterDownloadAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpMoveFileToProcessAfterDownloadOperationCompleted Is Nothing) Then
                Me.mpMoveFileToProcessAfterDownloadOperationCompleted = AddressOf Me.OnmpMoveFileToProcessAfterDownloadOperationCompleted
            End If
            ' Each async operation has its own OperationCompleted field, so starting this call
            ' never replaces the delegate used by another operation that is still pending.
            Me.InvokeAsync("mpMoveFileToProcessAfterDownload", New Object() {licno, tablename}, Me.mpMoveFileToProcessAfterDownloadOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpMoveFileToProcessAfterDownloadOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpMoveFileToProcessAfterDownloadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised from the captured context, not from the network thread, so
                ' handlers may touch UI state directly in a UI application.
                RaiseEvent mpMoveFileToProcessAfterDownloadCompleted(Me, New mpMoveFileToProcessAfterDownloadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpGetAdminAppPermission", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpGetAdminAppPermission(ByVal licno As String) As String
            ' This operation sends only licno. The wrapped request therefore holds a single child
            ' element, and results(0) is the whole answer.
            Dim results() As Object = Me.Invoke("mpGetAdminAppPermission", New Object() {licno})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpGetAdminAppPermissionAsync(ByVal licno As String)
            ' This single-argument overload sends Nothing as userState.
            Me.mpGetAdminAppPermissionAsync(licno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpGetAdminAppPermissionAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.mpGetAdminAppPermissionOperationCompleted Is Nothing) Then
                Me.mpGetAdminAppPermissionOperationCompleted = AddressOf Me.OnmpGetAdminAppPermissionOperationCompleted
            End If
            ' The one-element array must stay aligned with the one-parameter signature. A wrong
            ' count makes Invoke fail before anything is sent.
            Me.InvokeAsync("mpGetAdminAppPermission", New Object() {licno}, Me.mpGetAdminAppPermissionOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpGetAdminAppPermissionOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpGetAdminAppPermissionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the permission event with the same four values the protocol
                ' supplied, without changing them.
                RaiseEvent mpGetAdminAppPermissionCompleted(Me, New mpGetAdminAppPermissionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadOrderToXML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadOrderToXML(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
            ' orddetail and orddetail_ are sent as two separate elements with those exact names,
            ' in that order. Swapping the arguments swaps their contents on the wire without any
            ' error.
            Dim results() As Object = Me.Invoke("mpUploadOrderToXML", New Object() {licno, orddetail, orddetail_})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUploadOrderToXMLAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String)
            ' This delegates with Nothing as userState and keeps the three order arguments in the
            ' same order.
            Me.mpUploadOrderToXMLAsync(licno, orddetail, orddetail_, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUploadOrderToXMLAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal userState As Object)
            If (Me.mpUploadOrderToXMLOperationCompleted Is Nothing) Then
                Me.mpUploadOrderToXMLOperationCompleted = AddressOf Me.OnmpUploadOrderToXMLOperationCompleted
            End If
            ' The argument array repeats the synchronous method's order (licno, orddetail,
            ' orddetail_). Any change to the signature must be made in both places.
            Me.InvokeAsync("mpUploadOrderToXML", New Object() {licno, orddetail, orddetail_}, Me.mpUploadOrderToXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadOrderToXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpUploadOrderToXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completed event passes on any error from the order upload, and handlers need
                ' to check it before they rely on the string result.
                RaiseEvent mpUploadOrderToXMLCompleted(Me, New mpUploadOrderToXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadOrderToDatabase", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadOrderToDatabase(ByVal licno As String, ByVal constr As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
            ' Four strings go out in the order licno, constr, orddetail, orddetail_. constr
            ' travels as an ordinary element in the request body like the others.
            Dim results() As Object = Me.Invoke("mpUploadOrderToDatabase", New Object() {licno, constr, orddetail, orddetail_})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUploadOrderToDatabaseAsync(ByVal licno As String, ByVal constr As String, ByVal orddetail As String, ByVal orddetail_ As String)
            ' The four-argument form adds Nothing as userState and forwards every value in its
            ' original position.
            Me.mpUploadOrderToDatabaseAsync(licno, constr, orddetail, orddetail_, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUploadOrderToDatabaseAsync(ByVal licno As String, ByVal constr As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal userState As Object)
            If (Me.mpUploadOrderToDatabaseOperationCompleted Is Nothing) Then
                Me.mpUploadOrderToDatabaseOperationCompleted = AddressOf Me.OnmpUploadOrderToDatabaseOperationCompleted
            End If
            ' The array must list four values that match the four parameters of
            ' mpUploadOrderToDatabase, because positional binding gives no name check.
            Me.InvokeAsync("mpUploadOrderToDatabase", New Object() {licno, constr, orddetail, orddetail_}, Me.mpUploadOrderToDatabaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadOrderToDatabaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpUploadOrderToDatabaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the upload fails, Error is set and Results should not be relied on, but the
                ' event is still raised so handlers learn of the failure.
                RaiseEvent mpUploadOrderToDatabaseCompleted(Me, New mpUploadOrderToDatabaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpConstr", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpConstr(ByVal licno As String) As String
            ' This is the lightest call in the set, one licno element in and one string out, using
            ' the same blocking Invoke path.
            Dim results() As Object = Me.Invoke("mpConstr", New Object() {licno})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpConstrAsync(ByVal licno As String)
            ' This passes Nothing as userState, so overlapping mpConstr calls are allowed.
            Me.mpConstrAsync(licno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpConstrAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.mpConstrOperationCompleted Is Nothing) Then
                Me.mpConstrOperationCompleted = AddressOf Me.OnmpConstrOperationCompleted
            End If
            ' The callback field for mpConstr is filled on first use, and each later call reuses
            ' the same delegate.
            Me.InvokeAsync("mpConstr", New Object() {licno}, Me.mpConstrOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpConstrOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpConstrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the mpConstr completed event with the protocol's results and status
                ' unchanged.
                RaiseEvent mpConstrCompleted(Me, New mpConstrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsGroup(ByVal licno As String, ByVal tablename As String) As String
            ' The group lookup shares the two-string request shape of the other table lookups.
            ' Only the SOAPAction and wrapper name select the server operation.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsGroup", New Object() {licno, tablename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsGroupAsync(ByVal licno As String, ByVal tablename As String)
            ' This forwards the group lookup with Nothing as userState.
            Me.mpReturnTableDetailsGroupAsync(licno, tablename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsGroupAsync(ByVal licno As String, ByVal tablename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsGroupOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsGroupOperationCompleted = AddressOf Me.OnmpReturnTableDetailsGroupOperationCompleted
            End If
            ' The group lookup uses its own cached callback, which keeps its completion separate
            ' from the other table lookups that may run at the same time.
            Me.InvokeAsync("mpReturnTableDetailsGroup", New Object() {licno, tablename}, Me.mpReturnTableDetailsGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The group completed args receive index 0 of Results as the result string when
                ' the call succeeds.
                RaiseEvent mpReturnTableDetailsGroupCompleted(Me, New mpReturnTableDetailsGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsFromXMl", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsFromXMl(ByVal licno As String, ByVal tablename As String, ByVal filename As String) As String
            ' The mixed-case spelling "FromXMl" appears in the method name, the Invoke string and
            ' the SOAPAction. All three must match each other and the server exactly, because SOAP
            ' dispatch is case-sensitive.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsFromXMl", New Object() {licno, tablename, filename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsFromXMlAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String)
            ' This adds Nothing as userState and keeps filename as the third argument.
            Me.mpReturnTableDetailsFromXMlAsync(licno, tablename, filename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsFromXMlAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsFromXMlOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsFromXMlOperationCompleted = AddressOf Me.OnmpReturnTableDetailsFromXMlOperationCompleted
            End If
            ' Three values go out by position: licno, tablename, filename.
            Me.InvokeAsync("mpReturnTableDetailsFromXMl", New Object() {licno, tablename, filename}, Me.mpReturnTableDetailsFromXMlOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsFromXMlOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsFromXMlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the completed event for the FromXMl lookup, passing on the error and
                ' cancellation flags.
                RaiseEvent mpReturnTableDetailsFromXMlCompleted(Me, New mpReturnTableDetailsFromXMlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsSalesOperator", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsSalesOperator(ByVal licno As String, ByVal tablename As String, ByVal filename As String) As String
            ' This has the same three-string request shape as the FromXMl lookup. The SOAPAction
            ' alone tells the server which operation to run.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsSalesOperator", New Object() {licno, tablename, filename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsSalesOperatorAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String)
            ' This forwards with Nothing as userState.
            Me.mpReturnTableDetailsSalesOperatorAsync(licno, tablename, filename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsSalesOperatorAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal userState As Object)
            If (Me.mpReturnTableDetailsSalesOperatorOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsSalesOperatorOperationCompleted = AddressOf Me.OnmpReturnTableDetailsSalesOperatorOperationCompleted
            End If
            ' The argument array must keep filename in third place to match the synchronous
            ' signature.
            Me.InvokeAsync("mpReturnTableDetailsSalesOperator", New Object() {licno, tablename, filename}, Me.mpReturnTableDetailsSalesOperatorOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsSalesOperatorOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsSalesOperatorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sales-operator event carries the protocol's Results array, where the string
                ' result sits at index 0.
                RaiseEvent mpReturnTableDetailsSalesOperatorCompleted(Me, New mpReturnTableDetailsSalesOperatorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpMoveFileToProcessAfterDlnd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpMoveFileToProcessAfterDlnd(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer) As String
            ' fxfilename is an Integer, so it is boxed into the object array and serialized as an
            ' integer element. Passing a non-numeric value from calling code fails before the
            ' request is sent.
            Dim results() As Object = Me.Invoke("mpMoveFileToProcessAfterDlnd", New Object() {licno, filename, fxfilename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpMoveFileToProcessAfterDlndAsync(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer)
            ' The Integer argument is forwarded unchanged together with Nothing as userState.
            Me.mpMoveFileToProcessAfterDlndAsync(licno, filename, fxfilename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpMoveFileToProcessAfterDlndAsync(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer, ByVal userState As Object)
            If (Me.mpMoveFileToProcessAfterDlndOperationCompleted Is Nothing) Then
                Me.mpMoveFileToProcessAfterDlndOperationCompleted = AddressOf Me.OnmpMoveFileToProcessAfterDlndOperationCompleted
            End If
            ' Positional order is licno, filename, fxfilename. Putting the Integer anywhere else
            ' would break parameter binding.
            Me.InvokeAsync("mpMoveFileToProcessAfterDlnd", New Object() {licno, filename, fxfilename}, Me.mpMoveFileToProcessAfterDlndOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpMoveFileToProcessAfterDlndOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpMoveFileToProcessAfterDlndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the completed event for mpMoveFileToProcessAfterDlnd once the server
                ' has answered or the call has failed.
                RaiseEvent mpMoveFileToProcessAfterDlndCompleted(Me, New mpMoveFileToProcessAfterDlndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpMoveFileToProcessAfterDlndOrdapp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpMoveFileToProcessAfterDlndOrdapp(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer) As String
            ' This shares the exact parameter list of mpMoveFileToProcessAfterDlnd. Only the
            ' SOAPAction and element name route the call to a different server operation.
            Dim results() As Object = Me.Invoke("mpMoveFileToProcessAfterDlndOrdapp", New Object() {licno, filename, fxfilename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpMoveFileToProcessAfterDlndOrdappAsync(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer)
            ' This forwards with Nothing as userState, so several of these moves can be pending at
            ' once.
            Me.mpMoveFileToProcessAfterDlndOrdappAsync(licno, filename, fxfilename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpMoveFileToProcessAfterDlndOrdappAsync(ByVal licno As String, ByVal filename As String, ByVal fxfilename As Integer, ByVal userState As Object)
            If (Me.mpMoveFileToProcessAfterDlndOrdappOperationCompleted Is Nothing) Then
                Me.mpMoveFileToProcessAfterDlndOrdappOperationCompleted = AddressOf Me.OnmpMoveFileToProcessAfterDlndOrdappOperationCompleted
            End If
            ' This operation has its own cached delegate field, separate from the similar
            ' mpMoveFileToProcessAfterDlnd, so the two completions never cross.
            Me.InvokeAsync("mpMoveFileToProcessAfterDlndOrdapp", New Object() {licno, filename, fxfilename}, Me.mpMoveFileToProcessAfterDlndOrdappOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpMoveFileToProcessAfterDlndOrdappOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpMoveFileToProcessAfterDlndOrdappCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the protocol's Error and Cancelled flags unchanged and must check
                ' them before they read the result.
                RaiseEvent mpMoveFileToProcessAfterDlndOrdappCompleted(Me, New mpMoveFileToProcessAfterDlndOrdappCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnCompanyDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnCompanyDetails(ByVal licno As String) As String
            ' This sends licno alone and returns the server's string as is. Any parsing of that
            ' string is up to the caller.
            Dim results() As Object = Me.Invoke("mpReturnCompanyDetails", New Object() {licno})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnCompanyDetailsAsync(ByVal licno As String)
            ' This single-argument form sends Nothing as userState.
            Me.mpReturnCompanyDetailsAsync(licno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnCompanyDetailsAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.mpReturnCompanyDetailsOperationCompleted Is Nothing) Then
                Me.mpReturnCompanyDetailsOperationCompleted = AddressOf Me.OnmpReturnCompanyDetailsOperationCompleted
            End If
            ' The call goes out on a background request, and completion returns through
            ' OnmpReturnCompanyDetailsOperationCompleted.
            Me.InvokeAsync("mpReturnCompanyDetails", New Object() {licno}, Me.mpReturnCompanyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnCompanyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnCompanyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the company-details event only when a handler is attached.
                RaiseEvent mpReturnCompanyDetailsCompleted(Me, New mpReturnCompanyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsStockOth", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsStockOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
            ' stind is boxed as an Integer element after tablename. Its value is sent as given,
            ' and the server decides what it selects.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsStockOth", New Object() {licno, tablename, stind})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsStockOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer)
            ' This forwards the three arguments with Nothing as userState.
            Me.mpReturnTableDetailsStockOthAsync(licno, tablename, stind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsStockOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer, ByVal userState As Object)
            If (Me.mpReturnTableDetailsStockOthOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsStockOthOperationCompleted = AddressOf Me.OnmpReturnTableDetailsStockOthOperationCompleted
            End If
            ' The array order licno, tablename, stind mirrors the synchronous signature that
            ' Invoke resolves by name.
            Me.InvokeAsync("mpReturnTableDetailsStockOth", New Object() {licno, tablename, stind}, Me.mpReturnTableDetailsStockOthOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsStockOthOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsStockOthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the StockOth completed event, passing on Results and the status
                ' flags unchanged.
                RaiseEvent mpReturnTableDetailsStockOthCompleted(Me, New mpReturnTableDetailsStockOthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsProductOth", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsProductOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
            ' This has the same wire shape as the StockOth lookup, two strings and an Integer.
            ' Only the SOAPAction and wrapper element select the server operation.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsProductOth", New Object() {licno, tablename, stind})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsProductOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer)
            ' This three-argument form forwards to the four-argument overload with Nothing as
            ' userState, so it follows the same lazy-delegate and positional-binding rules as the
            ' other async members.
            Me.mpReturnTableDetailsProductOthAsync(licno, tablename, stind, Nothing)
        End Sub
        
    End Class
    
End Namespace
