' Exposes a set of remote SOAP operations as methods on a client proxy that derives from
' SoapHttpClientProtocol, so each call becomes a document-literal, wrapped request sent to the
' service address configured on the instance. Every operation comes as a trio: a blocking function
' that calls Invoke and casts the first element of the returned array, a pair of Async overloads
' that start the same request through InvokeAsync, and a private completion method that turns the
' framework's InvokeCompletedEventArgs into an operation-specific event. The async path keeps
' state in one delegate field per operation, filled on first use and reused afterwards, and in the
' event backing fields that the completion methods test before raising. A handler must be attached
' to the matching Completed event before an async call starts, because a completion that finds no
' handler is dropped, result and error alike.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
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
        ''' Completion callback handed to InvokeAsync for the DeletedDownloadedOnlineReceipt
        ''' operation; it receives the framework's completion arguments typed as Object and
        ''' re-raises them as this operation's own event.
        ''' </summary>
        Private Sub OnDeletedDownloadedOnlineReceiptOperationCompleted(ByVal arg As Object)
            ' DeletedDownloadedOnlineReceiptCompletedEvent is the hidden delegate field Visual
            ' Basic keeps for the event; it is Nothing while no handler is subscribed, and in that
            ' case the completion, including any Error, is discarded silently.
            If (Not (Me.DeletedDownloadedOnlineReceiptCompletedEvent) Is Nothing) Then
                ' The base protocol passes an InvokeCompletedEventArgs to the callback it was
                ' given, so this cast matches what InvokeAsync delivers for calls started from
                ' this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the deserialized return values, Error any transport or SOAP fault,
                ' Cancelled whether CancelAsync stopped the call, and UserState the object the
                ' caller passed in; all four are forwarded unchanged, so the handler sees exactly
                ' what the base class saw.
                RaiseEvent DeletedDownloadedOnlineReceiptCompleted(Me, New DeletedDownloadedOnlineReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces here must match the service
        ''' contract; with Literal use and Wrapped style, RegNo and Mno travel as child elements of
        ''' a wrapper element named after the operation, and changing any of these values makes the
        ''' server reject or misread the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateMoneyWithDownloadStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMoneyWithDownloadStatus(ByVal RegNo As String, ByVal Mno As String) As String
            ' Invoke finds this method's metadata by the string name, so the string must stay
            ' equal to the method name; arguments are matched by position, so the array order must
            ' follow the parameter list. The call blocks until the response arrives or Timeout
            ' elapses, and a server fault surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("UpdateMoneyWithDownloadStatus", New Object() {RegNo, Mno})
            ' The returned array has the return value at index 0, followed by any ByRef values;
            ' there are none here. A missing return element converts to Nothing for a String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion event's UserState is Nothing and a
        ''' handler cannot tell several concurrent calls of this operation apart by it.
        ''' </summary>
        Public Overloads Sub UpdateMoneyWithDownloadStatusAsync(ByVal RegNo As String, ByVal Mno As String)
            Me.UpdateMoneyWithDownloadStatusAsync(RegNo, Mno, Nothing)
        End Sub
        
        Public Overloads Sub UpdateMoneyWithDownloadStatusAsync(ByVal RegNo As String, ByVal Mno As String, ByVal userState As Object)
            ' The callback delegate is created only on the first async call and cached in this
            ' field, so later calls reuse the same delegate instead of building a new one each
            ' time.
            If (Me.UpdateMoneyWithDownloadStatusOperationCompleted Is Nothing) Then
                Me.UpdateMoneyWithDownloadStatusOperationCompleted = AddressOf Me.OnUpdateMoneyWithDownloadStatusOperationCompleted
            End If
            ' Returns at once; the request runs in the background and its completion reaches
            ' OnUpdateMoneyWithDownloadStatusOperationCompleted through the synchronization
            ' context captured here, so in a UI application the event fires on the thread that
            ' started the call. The same userState object is what CancelAsync takes to abort this
            ' call.
            Me.InvokeAsync("UpdateMoneyWithDownloadStatus", New Object() {RegNo, Mno}, Me.UpdateMoneyWithDownloadStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMoneyWithDownloadStatusOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome of UpdateMoneyWithDownloadStatusAsync is lost,
            ' including a failed request, because nothing else records it.
            If (Not (Me.UpdateMoneyWithDownloadStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the string result from the event arguments, which wrap the same
                ' Results array that the synchronous function reads index 0 of.
                RaiseEvent UpdateMoneyWithDownloadStatusCompleted(Me, New UpdateMoneyWithDownloadStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single RegNo argument is sent inside the wrapper element; the action string ties this
        ''' method to one specific server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asCheckAndCreateDatabaseForOrderApp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asCheckAndCreateDatabaseForOrderApp(ByVal RegNo As String) As String
            ' Like every synchronous call here, this waits on the calling thread, so calling it
            ' from a UI thread freezes the interface until the server answers or Timeout elapses.
            Dim results() As Object = Me.Invoke("asCheckAndCreateDatabaseForOrderApp", New Object() {RegNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asCheckAndCreateDatabaseForOrderAppAsync(ByVal RegNo As String)
            ' Shorthand for the overload below with no user state.
            Me.asCheckAndCreateDatabaseForOrderAppAsync(RegNo, Nothing)
        End Sub
        
        Public Overloads Sub asCheckAndCreateDatabaseForOrderAppAsync(ByVal RegNo As String, ByVal userState As Object)
            If (Me.asCheckAndCreateDatabaseForOrderAppOperationCompleted Is Nothing) Then
                ' Lazily bound, as in the other Async overloads, so the field is set once per
                ' proxy instance and stays set for its lifetime.
                Me.asCheckAndCreateDatabaseForOrderAppOperationCompleted = AddressOf Me.OnasCheckAndCreateDatabaseForOrderAppOperationCompleted
            End If
            ' The argument array is built the same way as in the synchronous call, so both paths
            ' send identical requests.
            Me.InvokeAsync("asCheckAndCreateDatabaseForOrderApp", New Object() {RegNo}, Me.asCheckAndCreateDatabaseForOrderAppOperationCompleted, userState)
        End Sub
        
        Private Sub OnasCheckAndCreateDatabaseForOrderAppOperationCompleted(ByVal arg As Object)
            ' Completion is raised only to subscribers of
            ' asCheckAndCreateDatabaseForOrderAppCompleted; handlers attached to the other
            ' operations' events are never called for it.
            If (Not (Me.asCheckAndCreateDatabaseForOrderAppCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asCheckAndCreateDatabaseForOrderAppCompleted(Me, New asCheckAndCreateDatabaseForOrderAppCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asCheckAndCreateDatabaseForOrderApp_G060521 is a separate remote operation with its own
        ''' SOAP action; it takes the same single argument as asCheckAndCreateDatabaseForOrderApp,
        ''' and which server behaviour runs depends only on the name in this attribute and in the
        ''' Invoke string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asCheckAndCreateDatabaseForOrderApp_G060521", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asCheckAndCreateDatabaseForOrderApp_G060521(ByVal RegNo As String) As String
            ' Renaming the method without changing this string, or the reverse, breaks the lookup
            ' that Invoke performs by name.
            Dim results() As Object = Me.Invoke("asCheckAndCreateDatabaseForOrderApp_G060521", New Object() {RegNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asCheckAndCreateDatabaseForOrderApp_G060521Async(ByVal RegNo As String)
            Me.asCheckAndCreateDatabaseForOrderApp_G060521Async(RegNo, Nothing)
        End Sub
        
        Public Overloads Sub asCheckAndCreateDatabaseForOrderApp_G060521Async(ByVal RegNo As String, ByVal userState As Object)
            If (Me.asCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted Is Nothing) Then
                Me.asCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted = AddressOf Me.OnasCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted
            End If
            ' The cached delegate and the event are per operation, so an
            ' asCheckAndCreateDatabaseForOrderApp_G060521Async completion never fires the
            ' unsuffixed operation's event.
            Me.InvokeAsync("asCheckAndCreateDatabaseForOrderApp_G060521", New Object() {RegNo}, Me.asCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted, userState)
        End Sub
        
        Private Sub OnasCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted(ByVal arg As Object)
            If (Not (Me.asCheckAndCreateDatabaseForOrderApp_G060521CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asCheckAndCreateDatabaseForOrderApp_G060521Completed(Me, New asCheckAndCreateDatabaseForOrderApp_G060521CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataTable is written by the XML serializer along with its schema; a table whose
        ''' TableName is empty cannot be serialized, so the call fails with an exception before a
        ''' usable request is produced.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asCompareAndCreateNewFieldsInTables", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asCompareAndCreateNewFieldsInTables(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String) As Integer
            ' The table travels as XML including every row, so request size grows with the table;
            ' for example, a table of many rows makes one correspondingly large SOAP message in a
            ' single round trip.
            Dim results() As Object = Me.Invoke("asCompareAndCreateNewFieldsInTables", New Object() {dtTableList, dbName})
            ' Converting with CType to Integer turns a missing result into 0 under Visual Basic
            ' rules, so a 0 from this method can mean either a zero reply or an absent value.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub asCompareAndCreateNewFieldsInTablesAsync(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String)
            ' Forwards with Nothing as userState, as the other short overloads do.
            Me.asCompareAndCreateNewFieldsInTablesAsync(dtTableList, dbName, Nothing)
        End Sub
        
        Public Overloads Sub asCompareAndCreateNewFieldsInTablesAsync(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String, ByVal userState As Object)
            If (Me.asCompareAndCreateNewFieldsInTablesOperationCompleted Is Nothing) Then
                Me.asCompareAndCreateNewFieldsInTablesOperationCompleted = AddressOf Me.OnasCompareAndCreateNewFieldsInTablesOperationCompleted
            End If
            ' The DataTable reference is put in the array now, but it is serialized only when the
            ' background request is written, so changing the table after this call returns can
            ' change what is sent.
            Me.InvokeAsync("asCompareAndCreateNewFieldsInTables", New Object() {dtTableList, dbName}, Me.asCompareAndCreateNewFieldsInTablesOperationCompleted, userState)
        End Sub
        
        Private Sub OnasCompareAndCreateNewFieldsInTablesOperationCompleted(ByVal arg As Object)
            If (Not (Me.asCompareAndCreateNewFieldsInTablesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result is reached through the Results array wrapped by the event
                ' arguments; when Error is set, that array carries no usable value.
                RaiseEvent asCompareAndCreateNewFieldsInTablesCompleted(Me, New asCompareAndCreateNewFieldsInTablesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNoReplyCredentials", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNoReplyCredentials() As String
            ' New Object(-1) {} declares an array whose upper bound is -1, which is a zero-length
            ' array; the request carries an empty wrapper element, and Invoke still needs an array
            ' rather than Nothing.
            Dim results() As Object = Me.Invoke("GetNoReplyCredentials", New Object(-1) {})
            ' The string reply is returned as is; nothing here stores or caches it, so every call
            ' makes a fresh round trip.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNoReplyCredentialsAsync()
            ' No-argument shorthand that passes Nothing as userState.
            Me.GetNoReplyCredentialsAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNoReplyCredentialsAsync(ByVal userState As Object)
            If (Me.GetNoReplyCredentialsOperationCompleted Is Nothing) Then
                Me.GetNoReplyCredentialsOperationCompleted = AddressOf Me.OnGetNoReplyCredentialsOperationCompleted
            End If
            ' The async path sends the same empty argument array as the synchronous function.
            Me.InvokeAsync("GetNoReplyCredentials", New Object(-1) {}, Me.GetNoReplyCredentialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNoReplyCredentialsOperationCompleted(ByVal arg As Object)
            ' No subscriber means the reply of GetNoReplyCredentialsAsync is dropped without being
            ' kept anywhere.
            If (Not (Me.GetNoReplyCredentialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNoReplyCredentialsCompleted(Me, New GetNoReplyCredentialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' LicNo is the only argument and is sent as text inside the wrapper element for this
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLicenseWiseConnectionString", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicenseWiseConnectionString(ByVal LicNo As String) As String
            ' The reply arrives as a single string; any parsing of it is left to the caller.
            Dim results() As Object = Me.Invoke("GetLicenseWiseConnectionString", New Object() {LicNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetLicenseWiseConnectionStringAsync(ByVal LicNo As String)
            Me.GetLicenseWiseConnectionStringAsync(LicNo, Nothing)
        End Sub
        
        Public Overloads Sub GetLicenseWiseConnectionStringAsync(ByVal LicNo As String, ByVal userState As Object)
            If (Me.GetLicenseWiseConnectionStringOperationCompleted Is Nothing) Then
                Me.GetLicenseWiseConnectionStringOperationCompleted = AddressOf Me.OnGetLicenseWiseConnectionStringOperationCompleted
            End If
            ' Started in the background; the string result is read later from
            ' GetLicenseWiseConnectionStringCompleted rather than returned here.
            Me.InvokeAsync("GetLicenseWiseConnectionString", New Object() {LicNo}, Me.GetLicenseWiseConnectionStringOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLicenseWiseConnectionStringOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLicenseWiseConnectionStringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLicenseWiseConnectionStringCompleted(Me, New GetLicenseWiseConnectionStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A zero-argument operation with a string reply, following the same request and response
        ''' pattern as the other functions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' Uses the empty argument array form, as GetNoReplyCredentials does.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' The cached HelloWorldOperationCompleted delegate routes this completion to
            ' HelloWorldCompleted only.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asPartyReg is the single text argument; the reply comes back as a string, so any numeric
        ''' meaning has to be parsed by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSGetRemainingSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSGetRemainingSMS(ByVal asPartyReg As String) As String
            ' A reply element that is missing or nil yields Nothing here, so callers that parse
            ' the string must handle Nothing before parsing.
            Dim results() As Object = Me.Invoke("asWSGetRemainingSMS", New Object() {asPartyReg})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSGetRemainingSMSAsync(ByVal asPartyReg As String)
            Me.asWSGetRemainingSMSAsync(asPartyReg, Nothing)
        End Sub
        
        Public Overloads Sub asWSGetRemainingSMSAsync(ByVal asPartyReg As String, ByVal userState As Object)
            If (Me.asWSGetRemainingSMSOperationCompleted Is Nothing) Then
                Me.asWSGetRemainingSMSOperationCompleted = AddressOf Me.OnasWSGetRemainingSMSOperationCompleted
            End If
            ' As in the other Async overloads, the caller gets no return value here; the result is
            ' available only through asWSGetRemainingSMSCompleted.
            Me.InvokeAsync("asWSGetRemainingSMS", New Object() {asPartyReg}, Me.asWSGetRemainingSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSGetRemainingSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.asWSGetRemainingSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asWSGetRemainingSMSCompleted(Me, New asWSGetRemainingSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asWSCheckServices_G290515 shares its parameter list with asWSCheckServices and its other
        ''' suffixed forms; each is a distinct remote operation, chosen only by the action and
        ''' Invoke name. Worked example: passing 2, a registration string, a date string and True
        ''' builds the array {2, reg, date, True}, and the serializer writes the Integer as text "2"
        ''' and the Boolean as "true".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSCheckServices_G290515", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSCheckServices_G290515(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
            ' asCurrentDate is sent as plain text rather than a DateTime, so no date formatting or
            ' time-zone conversion happens on this side; the server receives the string exactly as
            ' passed.
            Dim results() As Object = Me.Invoke("asWSCheckServices_G290515", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity})
            ' The result is returned as a string, and any status or structure inside it is for the
            ' caller to interpret.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSCheckServices_G290515Async(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean)
            Me.asWSCheckServices_G290515Async(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity, Nothing)
        End Sub
        
        Public Overloads Sub asWSCheckServices_G290515Async(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean, ByVal userState As Object)
            If (Me.asWSCheckServices_G290515OperationCompleted Is Nothing) Then
                Me.asWSCheckServices_G290515OperationCompleted = AddressOf Me.OnasWSCheckServices_G290515OperationCompleted
            End If
            ' Integer and Boolean arguments are boxed into the Object array here and serialized
            ' only when the background request is written.
            Me.InvokeAsync("asWSCheckServices_G290515", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity}, Me.asWSCheckServices_G290515OperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSCheckServices_G290515OperationCompleted(ByVal arg As Object)
            If (Not (Me.asWSCheckServices_G290515CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asWSCheckServices_G290515Completed(Me, New asWSCheckServices_G290515CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The unsuffixed asWSCheckServices takes the same four parameters in the same order;
        ''' swapping it for a suffixed variant changes only which server operation runs, not the
        ''' request shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSCheckServices", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSCheckServices(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
            ' Position matters: the Integer must be first and the Boolean last, matching the
            ' parameter order the server operation declares.
            Dim results() As Object = Me.Invoke("asWSCheckServices", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSCheckServicesAsync(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean)
            Me.asWSCheckServicesAsync(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity, Nothing)
        End Sub
        
        Public Overloads Sub asWSCheckServicesAsync(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean, ByVal userState As Object)
            If (Me.asWSCheckServicesOperationCompleted Is Nothing) Then
                Me.asWSCheckServicesOperationCompleted = AddressOf Me.OnasWSCheckServicesOperationCompleted
            End If
            ' Concurrent calls of this operation should each pass a distinct userState so handlers
            ' of asWSCheckServicesCompleted can match results to requests.
            Me.InvokeAsync("asWSCheckServices", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity}, Me.asWSCheckServicesOperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSCheckServicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.asWSCheckServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asWSCheckServicesCompleted(Me, New asWSCheckServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asWSCheckServices_G05042019 is another distinct operation with the same four-parameter
        ''' signature as asWSCheckServices.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSCheckServices_G05042019", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSCheckServices_G05042019(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
            ' Built the same way as the other asWSCheckServices variants, so only the operation
            ' name differs between these requests.
            Dim results() As Object = Me.Invoke("asWSCheckServices_G05042019", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSCheckServices_G05042019Async(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean)
            Me.asWSCheckServices_G05042019Async(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity, Nothing)
        End Sub
        
        Public Overloads Sub asWSCheckServices_G05042019Async(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean, ByVal userState As Object)
            If (Me.asWSCheckServices_G05042019OperationCompleted Is Nothing) Then
                Me.asWSCheckServices_G05042019OperationCompleted = AddressOf Me.OnasWSCheckServices_G05042019OperationCompleted
            End If
            ' Completion is delivered through its own cached delegate to
            ' asWSCheckServices_G05042019Completed.
            Me.InvokeAsync("asWSCheckServices_G05042019", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity}, Me.asWSCheckServices_G05042019OperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSCheckServices_G05042019OperationCompleted(ByVal arg As Object)
            If (Not (Me.asWSCheckServices_G05042019CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asWSCheckServices_G05042019Completed(Me, New asWSCheckServices_G05042019CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asWSCheckServices_G180914 repeats the same signature again under its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSCheckServices_G180914", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSCheckServices_G180914(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean) As String
            ' A mismatch between this string and the attribute's operation would send the request
            ' under the wrong name, so both must change together.
            Dim results() As Object = Me.Invoke("asWSCheckServices_G180914", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSCheckServices_G180914Async(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean)
            Me.asWSCheckServices_G180914Async(asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity, Nothing)
        End Sub
        
        Public Overloads Sub asWSCheckServices_G180914Async(ByVal asServiceType As Integer, ByVal asPartyReg As String, ByVal asCurrentDate As String, ByVal asCheckRegistrationValidity As Boolean, ByVal userState As Object)
            If (Me.asWSCheckServices_G180914OperationCompleted Is Nothing) Then
                Me.asWSCheckServices_G180914OperationCompleted = AddressOf Me.OnasWSCheckServices_G180914OperationCompleted
            End If
            ' Same argument array as the synchronous form, started in the background.
            Me.InvokeAsync("asWSCheckServices_G180914", New Object() {asServiceType, asPartyReg, asCurrentDate, asCheckRegistrationValidity}, Me.asWSCheckServices_G180914OperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSCheckServices_G180914OperationCompleted(ByVal arg As Object)
            If (Not (Me.asWSCheckServices_G180914CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asWSCheckServices_G180914Completed(Me, New asWSCheckServices_G180914CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All four parameters are strings, so swapping asMobileNo and asMessageToSend still
        ''' compiles and is sent without any local error; only the argument order identifies which
        ''' value is which.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSSendClientSMS_030715", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSSendClientSMS_030715(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
            ' The four strings go into the wrapper element in parameter order, and asClientURL is
            ' sent as plain text with no validation on this side.
            Dim results() As Object = Me.Invoke("asWSSendClientSMS_030715", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL})
            ' Whatever status the server reports comes back as this single string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSSendClientSMS_030715Async(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String)
            Me.asWSSendClientSMS_030715Async(asPartyReg, asMobileNo, asMessageToSend, asClientURL, Nothing)
        End Sub
        
        Public Overloads Sub asWSSendClientSMS_030715Async(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String, ByVal userState As Object)
            If (Me.asWSSendClientSMS_030715OperationCompleted Is Nothing) Then
                Me.asWSSendClientSMS_030715OperationCompleted = AddressOf Me.OnasWSSendClientSMS_030715OperationCompleted
            End If
            ' The background request carries the same four values in the same order as the
            ' synchronous asWSSendClientSMS_030715.
            Me.InvokeAsync("asWSSendClientSMS_030715", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL}, Me.asWSSendClientSMS_030715OperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSSendClientSMS_030715OperationCompleted(ByVal arg As Object)
            If (Not (Me.asWSSendClientSMS_030715CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asWSSendClientSMS_030715Completed(Me, New asWSSendClientSMS_030715CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asWSSendClientSMS shares its four-string signature with asWSSendClientSMS_030715 but is
        ''' a separate operation chosen by its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asWSSendClientSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asWSSendClientSMS(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String) As String
            ' The synchronous call blocks until the server replies, so any delay on the server
            ' side is felt directly by the caller.
            Dim results() As Object = Me.Invoke("asWSSendClientSMS", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asWSSendClientSMSAsync(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String)
            Me.asWSSendClientSMSAsync(asPartyReg, asMobileNo, asMessageToSend, asClientURL, Nothing)
        End Sub
        
        ''' <summary>
        ''' With Nothing passed through the short overload, several overlapping
        ''' asWSSendClientSMSAsync calls cannot be told apart in the handler by UserState.
        ''' </summary>
        Public Overloads Sub asWSSendClientSMSAsync(ByVal asPartyReg As String, ByVal asMobileNo As String, ByVal asMessageToSend As String, ByVal asClientURL As String, ByVal userState As Object)
            If (Me.asWSSendClientSMSOperationCompleted Is Nothing) Then
                Me.asWSSendClientSMSOperationCompleted = AddressOf Me.OnasWSSendClientSMSOperationCompleted
            End If
            ' Returns before the request is sent; the outcome is reported only through
            ' asWSSendClientSMSCompleted.
            Me.InvokeAsync("asWSSendClientSMS", New Object() {asPartyReg, asMobileNo, asMessageToSend, asClientURL}, Me.asWSSendClientSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnasWSSendClientSMSOperationCompleted(ByVal arg As Object)
            ' The event backing field is Nothing when no handler is attached, and the completion
            ' is then discarded.
            If (Not (Me.asWSSendClientSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error on the forwarded arguments carries any failure of the background call, so
                ' a handler should check it before using the result.
                RaiseEvent asWSSendClientSMSCompleted(Me, New asWSSendClientSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
