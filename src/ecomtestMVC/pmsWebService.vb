Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace ecomtestMVC
    
    ''' <summary>
    ''' Client for the pmsWebService SOAP binding. Each operation has three parts: a blocking
    ''' function, an Async pair that starts the call and later raises a Completed event, and a
    ''' private handler that links the two. The SOAP action strings and the tempuri.org namespace
    ''' must match the server's exactly, or the server rejects the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="pmsWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of the thirteen SendOrPostCallback fields here belongs to one operation. A field
        ''' stays Nothing until that operation's Async method first runs. That method then stores a
        ''' delegate to the matching private On...OperationCompleted handler and hands it to
        ''' InvokeAsync for that call and every later one. No code clears a field after that, so the
        ''' delegate lasts as long as this client.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only the asUploadEcommerceFileOnServerAsync overload that takes userState reads this
        ''' field. The blocking asUploadEcommerceFileOnServer never touches it.
        ''' </summary>
        Private asUploadEcommerceFileOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUpdateEcommerceDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadEcommerceProductImagesOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The first GetFieldsOfTableAsync call fills this field. Its handler passes the raw result
        ''' array on to GetFieldsOfTableCompletedEventArgs, so subscribers get the DataTable through
        ''' those arguments and not as a return value.
        ''' </summary>
        Private GetFieldsOfTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadStatusEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCompanyNameEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing underscore in this name matches the server operation, and it keeps this
        ''' field apart from dmGetWebOrderFromServerOperationCompleted further down.
        ''' </summary>
        Private dmGetWebOrderFromServer_OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This holds the callback for the underscore download operation.
        ''' dmDownloadOrderFromEcomOperationCompleted further down is a different field for a
        ''' different action.
        ''' </summary>
        Private dmDownloadOrderFromEcom_OperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmGetWebOrderFromServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmDownloadOrderFromEcomOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmUpdateSyncStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is True once the credential setting should stop following Url changes.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Construction reads the endpoint and picks the starting credential mode. The assignment
        ''' to Me.Url goes through the Shadows setter in this class, not straight to the base
        ''' property. The credential rule in that setter therefore already runs here, against the
        ''' base Url as it stands before any address is stored.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings, so pointing at another server needs
            ' only a settings change.
            Me.Url = My.MySettings.Default.lannoNo_ecomtestMVC_pmsWebService
            ' A local address starts out with Windows default credentials. The flag stays False so
            ' that a later switch to a remote Url can undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment also goes through this class's Shadows UseDefaultCredentials
                ' setter. That setter stores the value on the base class and, as a side effect,
                ' sets useDefaultCredentialsSetExplicitly to True.
                Me.UseDefaultCredentials = true
                ' The order of these two lines matters. The setter above has just set the flag to
                ' True, and this line puts it back to False. With the lines swapped the flag would
                ' end True, and a later move to a remote Url would keep Windows default
                ' credentials switched on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other starting address the flag is set as though the caller had chosen.
                ' After that, the Url setter never changes credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides. Code that holds this object through a
        ''' SoapHttpClientProtocol reference calls the base Url and skips the credential rule in
        ''' this setter. The same applies to UseDefaultCredentials below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the address being replaced is local, no caller has
                ' set UseDefaultCredentials, and the new address is not local. Example: with the
                ' base Url on localhost port 8080 and the flag False, a new remote host on port 80
                ' is not local, so credentials are turned off. A move to localhost port 9090 is
                ' still local and leaves them on. AndAlso stops at the first False test, so the
                ' new value is parsed only when the first two tests pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly, so the flag stays False. Nothing in
                    ' this setter turns the credentials back on, so moving the Url back to a local
                    ' address later leaves them off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' When the new value is checked and its Uri parse throws, this line is not reached
                ' and the previous address stays in place.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any caller assignment sets the flag for good, because only the constructor ever sets it
        ''' to False. From then on the Url setter leaves credentials alone for the life of this
        ''' object.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' This marks the credential choice as the caller's, so later Url changes keep it.
                ' Setting False counts as a choice as well.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each of the thirteen events is raised only from its matching private
        ''' On...OperationCompleted handler, so only the Async methods lead to one. The blocking
        ''' functions return or throw instead and never raise an event.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        ''' <summary>
        ''' Subscribers get back, in the event arguments, the userState that was passed to
        ''' asUploadEcommerceFileOnServerAsync. That value is the only link from a completion to the
        ''' call that started it.
        ''' </summary>
        Public Event asUploadEcommerceFileOnServerCompleted As asUploadEcommerceFileOnServerCompletedEventHandler
        
        Public Event asUpdateEcommerceDataCompleted As asUpdateEcommerceDataCompletedEventHandler
        
        ''' <summary>
        ''' This is raised only for product image uploads. File uploads started by
        ''' asUploadEcommerceFileOnServerAsync report on their own event, even though they send the
        ''' same four values.
        ''' </summary>
        Public Event asUploadEcommerceProductImagesOnServerCompleted As asUploadEcommerceProductImagesOnServerCompletedEventHandler
        
        Public Event GetFieldsOfTableCompleted As GetFieldsOfTableCompletedEventHandler
        
        Public Event GetEcomOrderCompleted As GetEcomOrderCompletedEventHandler
        
        Public Event UpdateDownloadStatusEcomOrderCompleted As UpdateDownloadStatusEcomOrderCompletedEventHandler
        
        Public Event CheckCompanyNameEcomOrderCompleted As CheckCompanyNameEcomOrderCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for the underscore variant only. A handler on
        ''' dmGetWebOrderFromServerCompleted instead would miss these results.
        ''' </summary>
        Public Event dmGetWebOrderFromServer_Completed As dmGetWebOrderFromServer_CompletedEventHandler
        
        Public Event dmDownloadOrderFromEcom_Completed As dmDownloadOrderFromEcom_CompletedEventHandler
        
        Public Event dmGetWebOrderFromServerCompleted As dmGetWebOrderFromServerCompletedEventHandler
        
        Public Event dmDownloadOrderFromEcomCompleted As dmDownloadOrderFromEcomCompletedEventHandler
        
        ''' <summary>
        ''' The event arguments are built from the raw results array, not from the CType conversion
        ''' that the blocking dmUpdateSyncStatus applies.
        ''' </summary>
        Public Event dmUpdateSyncStatusCompleted As dmUpdateSyncStatusCompletedEventHandler
        
        ''' <summary>
        ''' Wrapped style places the parameters inside one element named after the operation, in the
        ''' request namespace. Literal means the body follows the service schema without SOAP
        ''' encoding rules. All thirteen operations use these same settings and differ only in
        ''' action URI and element names. A server-side change to either setting would need the
        ''' attribute on every method changed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' The array is empty because this operation takes no parameters.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' Invoke returns the reply's output values as an Object array, with the return value
            ' in slot 0. CType passes a Nothing slot through as a Nothing String without throwing.
            ' A SOAP fault from the server is thrown from Invoke as a SoapException, and a
            ' transport failure as a WebException. Nothing in this class catches either, so both
            ' reach the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub HelloWorldAsync()
            ' Two overlapping HelloWorld calls started through this overload both carry Nothing as
            ' userState. A Completed handler then cannot tell which reply it is holding.
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass Nothing, or a distinct object for each call. userState is the key that CancelAsync
        ''' and the Completed event use to tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' The callback delegate is created once, on first use, and reused for every later call
            ' of this operation.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so completions reach the handler
                ' of the object whose Async method started the call.
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. Its outcome,
            ' including a server or network error, arrives through the callback passed here as the
            ' Error of the completion arguments, rather than being thrown from this Sub.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs through the synchronization context captured when the Async call started. In
        ''' Windows Forms, handlers run on the UI thread if the call began there.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the hidden field behind the event. When nobody has
            ' subscribed, the result is dropped without building event arguments.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an Object, which is the
                ' InvokeCompletedEventArgs it built for this call. The cast is needed to read
                ' Results, Error, Cancelled and UserState, and all four are passed unchanged into
                ' the typed arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is the sender, so one handler shared by several client instances can tell
                ' them apart. Handlers run one after another on this thread, and an exception from
                ' one stops the rest from running.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The buffer is sent as base64 text inside the XML body, so the request is about a third
        ''' larger than the raw bytes. For example, 3,000 bytes become 4,000 characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceFileOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceFileOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' Invoke finds the method by the name it is given and serializes the array against
            ' that method's declared parameters. The name must equal this function's name, and the
            ' array must list the arguments in declaration order. Renaming the function or
            ' reordering either list breaks the call.
            Dim results() As Object = Me.Invoke("asUploadEcommerceFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Offset is a 64-bit Long and goes to the server as given. Nothing here checks it against
        ''' the length of buffer, so any rule linking the two is the server's to enforce.
        ''' </summary>
        Public Overloads Sub asUploadEcommerceFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            Me.asUploadEcommerceFileOnServerAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array handed to InvokeAsync holds only the four service arguments. userState travels
        ''' beside it and never reaches the server.
        ''' </summary>
        Public Overloads Sub asUploadEcommerceFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            If (Me.asUploadEcommerceFileOnServerOperationCompleted Is Nothing) Then
                Me.asUploadEcommerceFileOnServerOperationCompleted = AddressOf Me.OnasUploadEcommerceFileOnServerOperationCompleted
            End If
            ' InvokeAsync looks up the method by name just as Invoke does. This string must
            ' therefore stay the name of the blocking function, and the array must follow that
            ' function's parameter order, not this Sub's.
            Me.InvokeAsync("asUploadEcommerceFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceFileOnServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnasUploadEcommerceFileOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadEcommerceFileOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUploadEcommerceFileOnServerCompleted(Me, New asUploadEcommerceFileOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All six arguments are passed through as plain strings. Any structure inside them is
        ''' defined by the server, not by this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUpdateEcommerceData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUpdateEcommerceData(ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String) As String
            ' The six strings go into the request in this order, each as its own element named
            ' after its parameter. The client neither checks nor joins them; XML serialization
            ' escapes their text, so markup inside a value arrives at the server as plain
            ' characters.
            Dim results() As Object = Me.Invoke("asUpdateEcommerceData", New Object() {asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure})
            ' The reply comes back as one String that nothing here splits or checks.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUpdateEcommerceDataAsync(ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String)
            Me.asUpdateEcommerceDataAsync(asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, Nothing)
        End Sub
        
        ''' <summary>
        ''' The shorter overload forwards to this one. The callback field for this operation is
        ''' therefore set up here and nowhere else.
        ''' </summary>
        Public Overloads Sub asUpdateEcommerceDataAsync(ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal userState As Object)
            If (Me.asUpdateEcommerceDataOperationCompleted Is Nothing) Then
                Me.asUpdateEcommerceDataOperationCompleted = AddressOf Me.OnasUpdateEcommerceDataOperationCompleted
            End If
            Me.InvokeAsync("asUpdateEcommerceData", New Object() {asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure}, Me.asUpdateEcommerceDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnasUpdateEcommerceDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUpdateEcommerceDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUpdateEcommerceDataCompleted(Me, New asUpdateEcommerceDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument layout and base64 encoding as asUploadEcommerceFileOnServer, but this is a
        ''' separate server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceProductImagesOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceProductImagesOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' Only the action URI and the wrapper element name differ from the file upload call.
            ' Both send the same four values in the same order.
            Dim results() As Object = Me.Invoke("asUploadEcommerceProductImagesOnServer", New Object() {asFileName, buffer, Offset, asRegNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUploadEcommerceProductImagesOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            Me.asUploadEcommerceProductImagesOnServerAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        Public Overloads Sub asUploadEcommerceProductImagesOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            If (Me.asUploadEcommerceProductImagesOnServerOperationCompleted Is Nothing) Then
                Me.asUploadEcommerceProductImagesOnServerOperationCompleted = AddressOf Me.OnasUploadEcommerceProductImagesOnServerOperationCompleted
            End If
            ' This operation uses its own callback field. A pending file upload and a pending
            ' image upload therefore finish through different handlers and raise different events,
            ' even if both carry the same userState.
            Me.InvokeAsync("asUploadEcommerceProductImagesOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceProductImagesOnServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per completed image upload call. With no subscriber at that moment the
        ''' reply is discarded, so an Async upload finishing before any handler is attached reports
        ''' nothing, even when the server accepted the call.
        ''' </summary>
        Private Sub OnasUploadEcommerceProductImagesOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadEcommerceProductImagesOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUploadEcommerceProductImagesOnServerCompleted(Me, New asUploadEcommerceProductImagesOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataTable in the reply carries its own schema. The columns of the returned table are
        ''' whatever the server describes on each call, not a fixed shape known to this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFieldsOfTable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFieldsOfTable(ByVal TablesName As String) As System.Data.DataTable
            ' TablesName is sent as a single string; whether it may name more than one table is up
            ' to the server.
            Dim results() As Object = Me.Invoke("GetFieldsOfTable", New Object() {TablesName})
            ' The cast expects the first result slot to hold a DataTable. Any other type throws an
            ' InvalidCastException here, while a Nothing result comes back as Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetFieldsOfTableAsync(ByVal TablesName As String)
            Me.GetFieldsOfTableAsync(TablesName, Nothing)
        End Sub
        
        Public Overloads Sub GetFieldsOfTableAsync(ByVal TablesName As String, ByVal userState As Object)
            If (Me.GetFieldsOfTableOperationCompleted Is Nothing) Then
                Me.GetFieldsOfTableOperationCompleted = AddressOf Me.OnGetFieldsOfTableOperationCompleted
            End If
            Me.InvokeAsync("GetFieldsOfTable", New Object() {TablesName}, Me.GetFieldsOfTableOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFieldsOfTableOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFieldsOfTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFieldsOfTableCompleted(Me, New GetFieldsOfTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FromDate and ToDate are sent as plain strings. Nothing here checks their format, so they
        ''' must already be in whatever form the server parses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEcomOrder(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String) As System.Data.DataSet
            ' The reply DataSet carries its own schema, so it can hold any number of tables,
            ' including none. Code that reads Tables(0) relies on the server always sending at
            ' least one.
            Dim results() As Object = Me.Invoke("GetEcomOrder", New Object() {RegNo, FromDate, ToDate, Filter})
            ' A Nothing slot comes back as Nothing. A missing DataSet then surfaces where the
            ' caller first touches it, not here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEcomOrderAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String)
            Me.GetEcomOrderAsync(RegNo, FromDate, ToDate, Filter, Nothing)
        End Sub
        
        Public Overloads Sub GetEcomOrderAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String, ByVal userState As Object)
            If (Me.GetEcomOrderOperationCompleted Is Nothing) Then
                Me.GetEcomOrderOperationCompleted = AddressOf Me.OnGetEcomOrderOperationCompleted
            End If
            ' The same four strings are serialized as in the blocking GetEcomOrder. Only the
            ' delivery differs: the DataSet arrives through GetEcomOrderCompleted.
            Me.InvokeAsync("GetEcomOrder", New Object() {RegNo, FromDate, ToDate, Filter}, Me.GetEcomOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The subscriber test runs at completion, not when the call starts. Attaching a handler
        ''' any time before the reply arrives is therefore enough.
        ''' </summary>
        Private Sub OnGetEcomOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEcomOrderCompleted(Me, New GetEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the server's string reply unchanged. Nothing here interprets it as success or
        ''' failure.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadStatusEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadStatusEcomOrder(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String) As String
            ' RegNo, OrderID and OperatorName fill the request elements by position in this array.
            ' Swapping OrderID and OperatorName here would still compile, but each value would
            ' then be sent under the other's element name.
            Dim results() As Object = Me.Invoke("UpdateDownloadStatusEcomOrder", New Object() {RegNo, OrderID, OperatorName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Every call through this short overload carries Nothing as userState. That makes it a fit
        ''' only for callers that never run two status updates at once.
        ''' </summary>
        Public Overloads Sub UpdateDownloadStatusEcomOrderAsync(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String)
            Me.UpdateDownloadStatusEcomOrderAsync(RegNo, OrderID, OperatorName, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDownloadStatusEcomOrderAsync(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String, ByVal userState As Object)
            If (Me.UpdateDownloadStatusEcomOrderOperationCompleted Is Nothing) Then
                Me.UpdateDownloadStatusEcomOrderOperationCompleted = AddressOf Me.OnUpdateDownloadStatusEcomOrderOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadStatusEcomOrder", New Object() {RegNo, OrderID, OperatorName}, Me.UpdateDownloadStatusEcomOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDownloadStatusEcomOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadStatusEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadStatusEcomOrderCompleted(Me, New UpdateDownloadStatusEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is a plain String passed back as received. Any meaning such as found or not
        ''' found is defined by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckCompanyNameEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCompanyNameEcomOrder(ByVal RegNo As String, ByVal CompanyName As String) As String
            Dim results() As Object = Me.Invoke("CheckCompanyNameEcomOrder", New Object() {RegNo, CompanyName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CheckCompanyNameEcomOrderAsync(ByVal RegNo As String, ByVal CompanyName As String)
            Me.CheckCompanyNameEcomOrderAsync(RegNo, CompanyName, Nothing)
        End Sub
        
        Public Overloads Sub CheckCompanyNameEcomOrderAsync(ByVal RegNo As String, ByVal CompanyName As String, ByVal userState As Object)
            If (Me.CheckCompanyNameEcomOrderOperationCompleted Is Nothing) Then
                Me.CheckCompanyNameEcomOrderOperationCompleted = AddressOf Me.OnCheckCompanyNameEcomOrderOperationCompleted
            End If
            Me.InvokeAsync("CheckCompanyNameEcomOrder", New Object() {RegNo, CompanyName}, Me.CheckCompanyNameEcomOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckCompanyNameEcomOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCompanyNameEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCompanyNameEcomOrderCompleted(Me, New CheckCompanyNameEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The names with and without the trailing underscore are separate server operations. Each
        ''' has its own callback field and event, so a handler on one never sees results from the
        ''' other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmGetWebOrderFromServer_", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmGetWebOrderFromServer_(ByVal licno As String) As System.Data.DataSet
            ' licno is the only argument, and the DataSet reply is cast as in GetEcomOrder, so a
            ' Nothing slot becomes a Nothing DataSet.
            Dim results() As Object = Me.Invoke("dmGetWebOrderFromServer_", New Object() {licno})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The underscore stays in the Async names, the event and the callback field. Without it
        ''' these overloads would have the same name and signature as dmGetWebOrderFromServerAsync
        ''' further down, and the class would not compile.
        ''' </summary>
        Public Overloads Sub dmGetWebOrderFromServer_Async(ByVal licno As String)
            Me.dmGetWebOrderFromServer_Async(licno, Nothing)
        End Sub
        
        Public Overloads Sub dmGetWebOrderFromServer_Async(ByVal licno As String, ByVal userState As Object)
            If (Me.dmGetWebOrderFromServer_OperationCompleted Is Nothing) Then
                Me.dmGetWebOrderFromServer_OperationCompleted = AddressOf Me.OndmGetWebOrderFromServer_OperationCompleted
            End If
            ' The name given to InvokeAsync keeps the trailing underscore, which selects the
            ' underscore action through this method's attribute.
            Me.InvokeAsync("dmGetWebOrderFromServer_", New Object() {licno}, Me.dmGetWebOrderFromServer_OperationCompleted, userState)
        End Sub
        
        Private Sub OndmGetWebOrderFromServer_OperationCompleted(ByVal arg As Object)
            If (Not (Me.dmGetWebOrderFromServer_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmGetWebOrderFromServer_Completed(Me, New dmGetWebOrderFromServer_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' As with dmGetWebOrderFromServer_, the action and method name end in an underscore. A
        ''' separate operation of the same name without it appears further down.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmDownloadOrderFromEcom_", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmDownloadOrderFromEcom_(ByVal licno As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("dmDownloadOrderFromEcom_", New Object() {licno})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub dmDownloadOrderFromEcom_Async(ByVal licno As String)
            Me.dmDownloadOrderFromEcom_Async(licno, Nothing)
        End Sub
        
        Public Overloads Sub dmDownloadOrderFromEcom_Async(ByVal licno As String, ByVal userState As Object)
            If (Me.dmDownloadOrderFromEcom_OperationCompleted Is Nothing) Then
                Me.dmDownloadOrderFromEcom_OperationCompleted = AddressOf Me.OndmDownloadOrderFromEcom_OperationCompleted
            End If
            Me.InvokeAsync("dmDownloadOrderFromEcom_", New Object() {licno}, Me.dmDownloadOrderFromEcom_OperationCompleted, userState)
        End Sub
        
        Private Sub OndmDownloadOrderFromEcom_OperationCompleted(ByVal arg As Object)
            If (Not (Me.dmDownloadOrderFromEcom_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmDownloadOrderFromEcom_Completed(Me, New dmDownloadOrderFromEcom_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is distinct from dmGetWebOrderFromServer_ above, even though it takes the same
        ''' licno argument and returns the same type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmGetWebOrderFromServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmGetWebOrderFromServer(ByVal licno As String) As System.Data.DataSet
            ' Invoke here gets the name without the underscore, so it serializes against this
            ' method's attribute and sends the plain action.
            Dim results() As Object = Me.Invoke("dmGetWebOrderFromServer", New Object() {licno})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub dmGetWebOrderFromServerAsync(ByVal licno As String)
            Me.dmGetWebOrderFromServerAsync(licno, Nothing)
        End Sub
        
        Public Overloads Sub dmGetWebOrderFromServerAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.dmGetWebOrderFromServerOperationCompleted Is Nothing) Then
                Me.dmGetWebOrderFromServerOperationCompleted = AddressOf Me.OndmGetWebOrderFromServerOperationCompleted
            End If
            Me.InvokeAsync("dmGetWebOrderFromServer", New Object() {licno}, Me.dmGetWebOrderFromServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This fires for the plain action only. Replies to dmGetWebOrderFromServer_Async go to
        ''' OndmGetWebOrderFromServer_OperationCompleted instead.
        ''' </summary>
        Private Sub OndmGetWebOrderFromServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmGetWebOrderFromServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmGetWebOrderFromServerCompleted(Me, New dmGetWebOrderFromServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the plain twin of dmDownloadOrderFromEcom_: the same licno argument and DataSet
        ''' reply, with its own action, callback field and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmDownloadOrderFromEcom", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmDownloadOrderFromEcom(ByVal licno As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("dmDownloadOrderFromEcom", New Object() {licno})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub dmDownloadOrderFromEcomAsync(ByVal licno As String)
            Me.dmDownloadOrderFromEcomAsync(licno, Nothing)
        End Sub
        
        Public Overloads Sub dmDownloadOrderFromEcomAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.dmDownloadOrderFromEcomOperationCompleted Is Nothing) Then
                Me.dmDownloadOrderFromEcomOperationCompleted = AddressOf Me.OndmDownloadOrderFromEcomOperationCompleted
            End If
            Me.InvokeAsync("dmDownloadOrderFromEcom", New Object() {licno}, Me.dmDownloadOrderFromEcomOperationCompleted, userState)
        End Sub
        
        Private Sub OndmDownloadOrderFromEcomOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmDownloadOrderFromEcomCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmDownloadOrderFromEcomCompleted(Me, New dmDownloadOrderFromEcomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole DataTable is serialized into the request body, so its size grows with its row
        ''' count.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmUpdateSyncStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmUpdateSyncStatus(ByVal custOrd As System.Data.DataTable, ByVal licno As String) As Integer
            ' custOrd and licno are sent in this order. The table goes out with its schema and
            ' rows as they stand when the request is written.
            Dim results() As Object = Me.Invoke("dmUpdateSyncStatus", New Object() {custOrd, licno})
            ' Under CType, a Nothing result becomes 0, so a 0 here cannot be told apart from an
            ' empty answer.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub dmUpdateSyncStatusAsync(ByVal custOrd As System.Data.DataTable, ByVal licno As String)
            Me.dmUpdateSyncStatusAsync(custOrd, licno, Nothing)
        End Sub
        
        Public Overloads Sub dmUpdateSyncStatusAsync(ByVal custOrd As System.Data.DataTable, ByVal licno As String, ByVal userState As Object)
            If (Me.dmUpdateSyncStatusOperationCompleted Is Nothing) Then
                Me.dmUpdateSyncStatusOperationCompleted = AddressOf Me.OndmUpdateSyncStatusOperationCompleted
            End If
            Me.InvokeAsync("dmUpdateSyncStatus", New Object() {custOrd, licno}, Me.dmUpdateSyncStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Integer reply stays boxed inside the results array on this path, which does not run
        ''' the CType from the blocking function.
        ''' </summary>
        Private Sub OndmUpdateSyncStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmUpdateSyncStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmUpdateSyncStatusCompleted(Me, New dmUpdateSyncStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The userState selects the pending call to cancel, and it must be the same object that
        ''' was passed to the Async method. Calls started with Nothing share that key.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Because this only forwards, a call through a base-class reference behaves the same,
            ' unlike the Shadows Url and UseDefaultCredentials.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides only whether an address counts as local. It never contacts the address.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address returns False without any parsing. In the constructor, that sends
            ' the starting address down the Else branch, which marks credentials as chosen.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw. A bad settings
            ' value therefore fails inside New, before any call is made.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other address that parses, whether remote or a loopback address written as an
            ' IP, falls through to False.
            Return false
        End Function
    End Class
    
End Namespace
