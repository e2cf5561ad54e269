' Calls remote SOAP operations over HTTP, exposing each one as a blocking function, a pair of
' asynchronous starters and a private completion callback. A blocking call packs its arguments, in
' declared order, into an object array and passes it with the operation name to the base class
' Invoke. Invoke writes a wrapped document/literal request, waits for the reply and returns the
' decoded values, with the return value at index 0. An asynchronous call stores a callback
' delegate in a per-operation field the first time it is needed, then starts InvokeAsync with the
' same name and arguments. When the call ends, that callback wraps the base class result in an
' operation-specific event argument and raises the matching Completed event. Most operations send
' one to five string or integer values and get a string back; one receives a DataTable and one
' sends a DataTable.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This is the overload that takes userState. userState is passed unchanged to the
        ''' completion event so a handler can tell concurrent calls apart. The base class tracks
        ''' pending calls by this value, so reusing a non-Nothing userState while an earlier call
        ''' with it is still pending raises an exception.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsProductOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer, ByVal userState As Object)
            ' The callback field starts as Nothing and is filled on the first asynchronous call.
            ' Later calls on the same client instance reuse that one delegate instead of creating
            ' a new one each time.
            If (Me.mpReturnTableDetailsProductOthOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsProductOthOperationCompleted = AddressOf Me.OnmpReturnTableDetailsProductOthOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class looks up the blocking method whose name
            ' matches the string and maps array positions to that method's parameters, so the
            ' argument order must match its declaration. The callback is posted through the
            ' synchronization context captured here, so in a UI application the Completed event
            ' fires on the thread that started the call.
            Me.InvokeAsync("mpReturnTableDetailsProductOth", New Object() {licno, tablename, stind}, Me.mpReturnTableDetailsProductOthOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument arrives typed as Object because the SendOrPostCallback delegate that
        ''' InvokeAsync calls takes a single Object.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsProductOthOperationCompleted(ByVal arg As Object)
            ' VB keeps an event's handlers in a hidden field named after the event with an Event
            ' suffix. The field is Nothing when no handler is attached, and then the result,
            ' including any error or cancellation, is dropped without notice.
            If (Not (Me.mpReturnTableDetailsProductOthCompletedEvent) Is Nothing) Then
                ' The object posted by InvokeAsync is an InvokeCompletedEventArgs carrying the
                ' decoded results array, the exception if the call failed, the cancelled flag and
                ' the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are handed to this operation's own event argument type. The
                ' arguments sent with the request are not included, so a handler that needs them
                ' must get them through userState.
                RaiseEvent mpReturnTableDetailsProductOthCompleted(Me, New mpReturnTableDetailsProductOthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the wire format. Its first string is sent as the SOAPAction header,
        ''' and request and reply are wrapped in an element named after the operation in the given
        ''' namespace. Parameters are written as literal child elements named after the VB
        ''' parameters, so renaming licno, tablename or stind changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsPartyOth", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsPartyOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
            ' Invoke blocks until the reply arrives or the base class Timeout, 100 seconds by
            ' default, runs out. A SOAP fault surfaces as SoapException and a transport failure as
            ' WebException; neither is caught here. The string must equal this method's own name
            ' for the base class to find the attribute above.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsPartyOth", New Object() {licno, tablename, stind})
            ' With no ByRef parameters the results array holds only the return value, at index 0.
            ' If the reply carries no value, CType on Nothing yields Nothing rather than throwing,
            ' so callers may receive Nothing instead of an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so several calls started through this overload can all be
        ''' pending at once. Their completion events cannot be told apart by userState.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsPartyOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer)
            Me.mpReturnTableDetailsPartyOthAsync(licno, tablename, stind, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three values as the blocking call, in the same order. A handler that needs to know
        ''' which tablename or stind produced a reply should receive them through userState.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsPartyOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer, ByVal userState As Object)
            ' The field is filled once per client instance. Clearing it would only cause it to be
            ' rebuilt on the next call.
            If (Me.mpReturnTableDetailsPartyOthOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsPartyOthOperationCompleted = AddressOf Me.OnmpReturnTableDetailsPartyOthOperationCompleted
            End If
            Me.InvokeAsync("mpReturnTableDetailsPartyOth", New Object() {licno, tablename, stind}, Me.mpReturnTableDetailsPartyOthOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call for this operation has finished, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnmpReturnTableDetailsPartyOthOperationCompleted(ByVal arg As Object)
            ' An error from the call is reported only through the event argument. With no handler
            ' attached, a failure goes unnoticed.
            If (Not (Me.mpReturnTableDetailsPartyOthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsPartyOthCompleted(Me, New mpReturnTableDetailsPartyOthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as the PartyOth operation; only the operation name differs. To add a
        ''' similar operation, change the name in the attribute, both Invoke strings, the callback
        ''' field, the handler and the event together. A mismatch sends the request to the wrong
        ''' operation or fails the metadata lookup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsGroupOth", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsGroupOth(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer) As String
            ' Example: a call with stind 0 builds the array {licno, tablename, 0} of length 3.
            ' Each element is written under the matching parameter name inside the wrapper
            ' element.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsGroupOth", New Object() {licno, tablename, stind})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnTableDetailsGroupOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer)
            Me.mpReturnTableDetailsGroupOthAsync(licno, tablename, stind, Nothing)
        End Sub
        
        ''' <summary>
        ''' The shorter overload above forwards here with Nothing, so all asynchronous calls for
        ''' this operation go through this method.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsGroupOthAsync(ByVal licno As String, ByVal tablename As String, ByVal stind As Integer, ByVal userState As Object)
            If (Me.mpReturnTableDetailsGroupOthOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsGroupOthOperationCompleted = AddressOf Me.OnmpReturnTableDetailsGroupOthOperationCompleted
            End If
            ' If the client is disposed or the call is cancelled, the callback still runs, with
            ' Cancelled or Error set in the arguments.
            Me.InvokeAsync("mpReturnTableDetailsGroupOth", New Object() {licno, tablename, stind}, Me.mpReturnTableDetailsGroupOthOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsGroupOthOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsGroupOthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsGroupOthCompleted(Me, New mpReturnTableDetailsGroupOthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two separate string payloads, orddetail and orddetail_, as sibling elements whose
        ''' names differ only by the trailing underscore. Both spellings must stay exactly as they
        ''' are, because that is how the elements are named on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadOrderToXMLWithBatch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadOrderToXMLWithBatch(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
            ' Both strings go in one request body. With large payloads the base class Timeout
            ' bounds how long this call can block before it throws.
            Dim results() As Object = Me.Invoke("mpUploadOrderToXMLWithBatch", New Object() {licno, orddetail, orddetail_})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpUploadOrderToXMLWithBatchAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String)
            Me.mpUploadOrderToXMLWithBatchAsync(licno, orddetail, orddetail_, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two payload strings are carried in the array until the request is written, so they
        ''' remain referenced while the call is pending.
        ''' </summary>
        Public Overloads Sub mpUploadOrderToXMLWithBatchAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal userState As Object)
            If (Me.mpUploadOrderToXMLWithBatchOperationCompleted Is Nothing) Then
                Me.mpUploadOrderToXMLWithBatchOperationCompleted = AddressOf Me.OnmpUploadOrderToXMLWithBatchOperationCompleted
            End If
            ' Argument order matches the blocking method: licno, orddetail, orddetail_. Swapping
            ' the last two would still compile, because both are strings.
            Me.InvokeAsync("mpUploadOrderToXMLWithBatch", New Object() {licno, orddetail, orddetail_}, Me.mpUploadOrderToXMLWithBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadOrderToXMLWithBatchOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the server's reply string is discarded.
            If (Not (Me.mpUploadOrderToXMLWithBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpUploadOrderToXMLWithBatchCompleted(Me, New mpUploadOrderToXMLWithBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes four arguments, and tablename and filename are both strings, so a caller who swaps
        ''' them gets no compiler error. mpReturnTableDetailsAllOth declares the same two in the
        ''' opposite order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsFromXMlWithName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsFromXMlWithName(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer) As String
            ' The array {licno, tablename, filename, stind} has length 4, indexes 0 to 3, and each
            ' position must line up with the parameter of the same position in the declaration
            ' above.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsFromXMlWithName", New Object() {licno, tablename, filename, stind})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnTableDetailsFromXMlWithNameAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer)
            Me.mpReturnTableDetailsFromXMlWithNameAsync(licno, tablename, filename, stind, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the fifth argument here because this operation already takes four values of
        ''' its own.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsFromXMlWithNameAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal userState As Object)
            If (Me.mpReturnTableDetailsFromXMlWithNameOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsFromXMlWithNameOperationCompleted = AddressOf Me.OnmpReturnTableDetailsFromXMlWithNameOperationCompleted
            End If
            ' The argument array is built fresh for each call, so later changes to the caller's
            ' variables do not affect a request already started.
            Me.InvokeAsync("mpReturnTableDetailsFromXMlWithName", New Object() {licno, tablename, filename, stind}, Me.mpReturnTableDetailsFromXMlWithNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsFromXMlWithNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsFromXMlWithNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsFromXMlWithNameCompleted(Me, New mpReturnTableDetailsFromXMlWithNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' filename comes before tablename here, the reverse of mpReturnTableDetailsFromXMlWithName
        ''' and mpReturnTableDetailsFromAllOth. On the wire each value is labelled by its parameter
        ''' name, so the difference matters only to callers passing arguments by position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsAllOth", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsAllOth(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal stind As Integer) As String
            ' The array follows this method's own order, filename second and tablename third.
            ' Copying the argument list from a neighbouring call would silently exchange the two
            ' values.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsAllOth", New Object() {licno, filename, tablename, stind})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnTableDetailsAllOthAsync(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal stind As Integer)
            Me.mpReturnTableDetailsAllOthAsync(licno, filename, tablename, stind, Nothing)
        End Sub
        
        Public Overloads Sub mpReturnTableDetailsAllOthAsync(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal stind As Integer, ByVal userState As Object)
            If (Me.mpReturnTableDetailsAllOthOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsAllOthOperationCompleted = AddressOf Me.OnmpReturnTableDetailsAllOthOperationCompleted
            End If
            ' Keep the same order as the blocking call; the base class maps positions to that
            ' method's parameters, not to this overload's.
            Me.InvokeAsync("mpReturnTableDetailsAllOth", New Object() {licno, filename, tablename, stind}, Me.mpReturnTableDetailsAllOthOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsAllOthOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsAllOthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsAllOthCompleted(Me, New mpReturnTableDetailsAllOthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two strings and returns the server's reply string. The notificationdetail element
        ''' name comes from the parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpAdminNotificationToXML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpAdminNotificationToXML(ByVal licno As String, ByVal notificationdetail As String) As String
            ' Example: the array {licno, notificationdetail} has length 2. results has length 1,
            ' since the only value coming back is the return value.
            Dim results() As Object = Me.Invoke("mpAdminNotificationToXML", New Object() {licno, notificationdetail})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpAdminNotificationToXMLAsync(ByVal licno As String, ByVal notificationdetail As String)
            Me.mpAdminNotificationToXMLAsync(licno, notificationdetail, Nothing)
        End Sub
        
        ''' <summary>
        ''' A pending call of this operation and a pending call of another operation keep separate
        ''' callback fields and events, so they do not interfere with each other.
        ''' </summary>
        Public Overloads Sub mpAdminNotificationToXMLAsync(ByVal licno As String, ByVal notificationdetail As String, ByVal userState As Object)
            If (Me.mpAdminNotificationToXMLOperationCompleted Is Nothing) Then
                Me.mpAdminNotificationToXMLOperationCompleted = AddressOf Me.OnmpAdminNotificationToXMLOperationCompleted
            End If
            Me.InvokeAsync("mpAdminNotificationToXML", New Object() {licno, notificationdetail}, Me.mpAdminNotificationToXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpAdminNotificationToXMLOperationCompleted(ByVal arg As Object)
            ' The handler check reads the field at the moment the call completes, so a handler
            ' attached after the call started still receives the result.
            If (Not (Me.mpAdminNotificationToXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpAdminNotificationToXMLCompleted(Me, New mpAdminNotificationToXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter shape as mpUploadOrderToXMLWithBatch and
        ''' mpUploadOrderToXMLWithBatchAndTaxdiscount. The operation name alone, carried in the
        ''' SOAPAction header and the wrapper element, decides which server operation handles it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpOrderNotificationToXML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpOrderNotificationToXML(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
            ' The orddetail and orddetail_ values are written in this order and under these names.
            ' Changing either name on this side breaks the match with the server.
            Dim results() As Object = Me.Invoke("mpOrderNotificationToXML", New Object() {licno, orddetail, orddetail_})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpOrderNotificationToXMLAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String)
            Me.mpOrderNotificationToXMLAsync(licno, orddetail, orddetail_, Nothing)
        End Sub
        
        Public Overloads Sub mpOrderNotificationToXMLAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal userState As Object)
            If (Me.mpOrderNotificationToXMLOperationCompleted Is Nothing) Then
                Me.mpOrderNotificationToXMLOperationCompleted = AddressOf Me.OnmpOrderNotificationToXMLOperationCompleted
            End If
            ' Completion is reported only through mpOrderNotificationToXMLCompleted; no value is
            ' returned here.
            Me.InvokeAsync("mpOrderNotificationToXML", New Object() {licno, orddetail, orddetail_}, Me.mpOrderNotificationToXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpOrderNotificationToXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpOrderNotificationToXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpOrderNotificationToXMLCompleted(Me, New mpOrderNotificationToXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a DataTable, which the serializer rebuilds from the reply
        ''' together with the schema it carries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmFetchUpdateInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmFetchUpdateInfo() As System.Data.DataTable
            ' New Object(-1) {} is an empty array, because a VB array bound gives the upper index,
            ' so -1 yields length 0. That matches the zero declared parameters.
            Dim results() As Object = Me.Invoke("dmFetchUpdateInfo", New Object(-1) {})
            ' If the reply element is empty, results(0) is Nothing and so is the returned table,
            ' so callers should check before reading Rows or Columns.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub dmFetchUpdateInfoAsync()
            Me.dmFetchUpdateInfoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The array passed below is empty, so userState is the only thing that distinguishes two
        ''' pending fetches.
        ''' </summary>
        Public Overloads Sub dmFetchUpdateInfoAsync(ByVal userState As Object)
            If (Me.dmFetchUpdateInfoOperationCompleted Is Nothing) Then
                Me.dmFetchUpdateInfoOperationCompleted = AddressOf Me.OndmFetchUpdateInfoOperationCompleted
            End If
            ' A new empty array is created for each call, matching the blocking method's empty
            ' argument list.
            Me.InvokeAsync("dmFetchUpdateInfo", New Object(-1) {}, Me.dmFetchUpdateInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OndmFetchUpdateInfoOperationCompleted(ByVal arg As Object)
            ' The fetched table reaches a handler only through the event argument, and only when a
            ' handler is attached.
            If (Not (Me.dmFetchUpdateInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmFetchUpdateInfoCompleted(Me, New dmFetchUpdateInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataTable is serialized with its schema and rows. DataTable XML serialization throws
        ''' InvalidOperationException when TableName is empty, so the table must be named before it
        ''' is passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmSetUpdateInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmSetUpdateInfo(ByVal dt As System.Data.DataTable) As String
            ' The table is put in the array by reference and read during serialization inside
            ' Invoke. Its content at that moment is what is sent.
            Dim results() As Object = Me.Invoke("dmSetUpdateInfo", New Object() {dt})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub dmSetUpdateInfoAsync(ByVal dt As System.Data.DataTable)
            Me.dmSetUpdateInfoAsync(dt, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same DataTable rule as the blocking call: the table must have a TableName.
        ''' </summary>
        Public Overloads Sub dmSetUpdateInfoAsync(ByVal dt As System.Data.DataTable, ByVal userState As Object)
            If (Me.dmSetUpdateInfoOperationCompleted Is Nothing) Then
                Me.dmSetUpdateInfoOperationCompleted = AddressOf Me.OndmSetUpdateInfoOperationCompleted
            End If
            ' The request body is written after InvokeAsync returns, so changes made to dt before
            ' the request goes out may be included in what is sent.
            Me.InvokeAsync("dmSetUpdateInfo", New Object() {dt}, Me.dmSetUpdateInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OndmSetUpdateInfoOperationCompleted(ByVal arg As Object)
            ' The server's string reply reaches the caller only through dmSetUpdateInfoCompleted.
            If (Not (Me.dmSetUpdateInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmSetUpdateInfoCompleted(Me, New dmSetUpdateInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends five values. rtfilename is written as an integer element, like stind, not as a
        ''' string. tablename precedes filename here, as in mpReturnTableDetailsFromXMlWithName.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsFromAllOth", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsFromAllOth(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal rtfilename As Integer) As String
            ' The array has length 5, indexes 0 to 4. Dropping or reordering an element shifts
            ' every later value onto the wrong parameter.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsFromAllOth", New Object() {licno, tablename, filename, stind, rtfilename})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnTableDetailsFromAllOthAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal rtfilename As Integer)
            Me.mpReturnTableDetailsFromAllOthAsync(licno, tablename, filename, stind, rtfilename, Nothing)
        End Sub
        
        ''' <summary>
        ''' With five operation arguments, userState becomes the sixth parameter of this overload.
        ''' </summary>
        Public Overloads Sub mpReturnTableDetailsFromAllOthAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal rtfilename As Integer, ByVal userState As Object)
            If (Me.mpReturnTableDetailsFromAllOthOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsFromAllOthOperationCompleted = AddressOf Me.OnmpReturnTableDetailsFromAllOthOperationCompleted
            End If
            ' The values are passed in the same order as the blocking call so that the base class
            ' can map them onto that method's parameters.
            Me.InvokeAsync("mpReturnTableDetailsFromAllOth", New Object() {licno, tablename, filename, stind, rtfilename}, Me.mpReturnTableDetailsFromAllOthOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsFromAllOthOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnTableDetailsFromAllOthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnTableDetailsFromAllOthCompleted(Me, New mpReturnTableDetailsFromAllOthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This and mpUploadMoneyreciptToXML_051116 have identical parameter lists. They reach
        ''' different server operations only because their names differ in the attribute and the
        ''' Invoke string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadMoneyreciptToXML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadMoneyreciptToXML(ByVal licno As String, ByVal moneydetail As String) As String
            ' moneydetail is sent as a single string element. The server's reply string is
            ' returned as is, without any check here.
            Dim results() As Object = Me.Invoke("mpUploadMoneyreciptToXML", New Object() {licno, moneydetail})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpUploadMoneyreciptToXMLAsync(ByVal licno As String, ByVal moneydetail As String)
            Me.mpUploadMoneyreciptToXMLAsync(licno, moneydetail, Nothing)
        End Sub
        
        Public Overloads Sub mpUploadMoneyreciptToXMLAsync(ByVal licno As String, ByVal moneydetail As String, ByVal userState As Object)
            If (Me.mpUploadMoneyreciptToXMLOperationCompleted Is Nothing) Then
                Me.mpUploadMoneyreciptToXMLOperationCompleted = AddressOf Me.OnmpUploadMoneyreciptToXMLOperationCompleted
            End If
            Me.InvokeAsync("mpUploadMoneyreciptToXML", New Object() {licno, moneydetail}, Me.mpUploadMoneyreciptToXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadMoneyreciptToXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpUploadMoneyreciptToXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpUploadMoneyreciptToXMLCompleted(Me, New mpUploadMoneyreciptToXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A distinct server operation with the same inputs as mpUploadMoneyreciptToXML. Every
        ''' occurrence of the suffixed name, in the attribute, the Invoke strings, the field, the
        ''' handler and the event, must stay identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadMoneyreciptToXML_051116", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadMoneyreciptToXML_051116(ByVal licno As String, ByVal moneydetail As String) As String
            ' The string here must match this method's name, suffix included, or the base class
            ' cannot find the attribute above.
            Dim results() As Object = Me.Invoke("mpUploadMoneyreciptToXML_051116", New Object() {licno, moneydetail})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpUploadMoneyreciptToXML_051116Async(ByVal licno As String, ByVal moneydetail As String)
            Me.mpUploadMoneyreciptToXML_051116Async(licno, moneydetail, Nothing)
        End Sub
        
        Public Overloads Sub mpUploadMoneyreciptToXML_051116Async(ByVal licno As String, ByVal moneydetail As String, ByVal userState As Object)
            If (Me.mpUploadMoneyreciptToXML_051116OperationCompleted Is Nothing) Then
                Me.mpUploadMoneyreciptToXML_051116OperationCompleted = AddressOf Me.OnmpUploadMoneyreciptToXML_051116OperationCompleted
            End If
            ' Uses its own callback field and event, separate from the unsuffixed operation, so
            ' completions of the two are never mixed up.
            Me.InvokeAsync("mpUploadMoneyreciptToXML_051116", New Object() {licno, moneydetail}, Me.mpUploadMoneyreciptToXML_051116OperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadMoneyreciptToXML_051116OperationCompleted(ByVal arg As Object)
            If (Not (Me.mpUploadMoneyreciptToXML_051116CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpUploadMoneyreciptToXML_051116Completed(Me, New mpUploadMoneyreciptToXML_051116CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three strings as mpUploadOrderToXMLWithBatch. The operation name is the
        ''' only thing that tells the server which handling to apply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadOrderToXMLWithBatchAndTaxdiscount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadOrderToXMLWithBatchAndTaxdiscount(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String) As String
            ' Example: the array {licno, orddetail, orddetail_} has length 3. The two payloads are
            ' sent under the names orddetail and orddetail_ inside the wrapper element.
            Dim results() As Object = Me.Invoke("mpUploadOrderToXMLWithBatchAndTaxdiscount", New Object() {licno, orddetail, orddetail_})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpUploadOrderToXMLWithBatchAndTaxdiscountAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String)
            Me.mpUploadOrderToXMLWithBatchAndTaxdiscountAsync(licno, orddetail, orddetail_, Nothing)
        End Sub
        
        Public Overloads Sub mpUploadOrderToXMLWithBatchAndTaxdiscountAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal userState As Object)
            If (Me.mpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted Is Nothing) Then
                Me.mpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted = AddressOf Me.OnmpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted
            End If
            ' The callback delegate stored in this operation's field is reused for every later
            ' asynchronous call on this client instance.
            Me.InvokeAsync("mpUploadOrderToXMLWithBatchAndTaxdiscount", New Object() {licno, orddetail, orddetail_}, Me.mpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpUploadOrderToXMLWithBatchAndTaxdiscountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpUploadOrderToXMLWithBatchAndTaxdiscountCompleted(Me, New mpUploadOrderToXMLWithBatchAndTaxdiscountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only licno and returns the server's reply string. Nothing else in the request
        ''' tells the server what to save.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmSaveGstr1Data", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmSaveGstr1Data(ByVal licno As String) As String
            ' Example: the array {licno} has length 1. If licno is Nothing, the element for it is
            ' omitted or sent empty according to the serializer's handling of a null string, and
            ' the server decides what that means.
            Dim results() As Object = Me.Invoke("dmSaveGstr1Data", New Object() {licno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub dmSaveGstr1DataAsync(ByVal licno As String)
            Me.dmSaveGstr1DataAsync(licno, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the second parameter here because licno is the only operation argument.
        ''' </summary>
        Public Overloads Sub dmSaveGstr1DataAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.dmSaveGstr1DataOperationCompleted Is Nothing) Then
                Me.dmSaveGstr1DataOperationCompleted = AddressOf Me.OndmSaveGstr1DataOperationCompleted
            End If
            ' Starts the save without blocking. Its outcome, including any error, is reported only
            ' through dmSaveGstr1DataCompleted.
            Me.InvokeAsync("dmSaveGstr1Data", New Object() {licno}, Me.dmSaveGstr1DataOperationCompleted, userState)
        End Sub
        
        Private Sub OndmSaveGstr1DataOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result of the save and any failure are both discarded.
            If (Not (Me.dmSaveGstr1DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmSaveGstr1DataCompleted(Me, New dmSaveGstr1DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
