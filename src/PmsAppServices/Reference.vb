' Acts as a client proxy for a SOAP web service. Each remote operation has three parts: a blocking
' method that calls Invoke and casts the first returned value, a pair of Async overloads that
' start InvokeAsync with a cached completion delegate, and a private handler that re-raises the
' outcome as a typed Completed event. The endpoint is read from application settings when the
' object is constructed. The shadowed Url and UseDefaultCredentials properties share a private
' flag. Together they turn default credentials on for a localhost endpoint on port 1024 or higher,
' and turn them off again when the URL later moves elsewhere, unless the caller assigned the
' credentials setting itself.
Namespace PmsAppServices
    
    ''' <summary>
    ''' Inherits SoapHttpClientProtocol, which supplies Invoke, InvokeAsync, CancelAsync, timeouts
    ''' and credentials. One instance keeps the endpoint, the credential flag and every cached
    ''' completion delegate, and all members below share that state. The binding attribute names the
    ''' SOAP binding and its XML namespace, and DebuggerStepThrough makes the debugger step over
    ''' these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="pmsWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field caches the SendOrPostCallback for one operation. It is
        ''' created on the first Async call for that operation and then reused, so repeated calls do
        ''' not build a new delegate. The base class calls it when InvokeAsync finishes, passing an
        ''' InvokeCompletedEventArgs as a plain Object.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadEcommerceFileOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetOrderDatabaseNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUpdateEcommerceDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadEcommerceProductImagesOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFieldsOfTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadStatusEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCompanyNameEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asCompareAndCreateNewFieldsInTablesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOnlineReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOnlinePartyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletedDownloadedOnlineReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMoneyWithDownloadStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEcommNotCreatedPartyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateEcommNotCreatedPartyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once UseDefaultCredentials has been assigned through the shadowed property below,
        ''' or when the constructor found a non-local endpoint. While it is False, the Url setter
        ''' may switch default credentials back off. Only the constructor's local branch ever sets
        ''' it to False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the proxy against the configured endpoint and decides the starting credential
        ''' mode from that URL alone.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me rather than MyBase runs the shadowed Url setter. The flag is
            ' still False at this point, so the setter's credential check is evaluated against
            ' whatever the base URL held before.
            Me.Url = My.MySettings.Default.lannoNo_PmsAppServices_pmsWebService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint, default credentials keep the base class default.
                ' Marking the choice explicit means no later Url assignment will touch
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows only hides the base property. Code holding this object through a
        ''' SoapHttpClientProtocol reference reaches the base Url directly and bypasses the
        ''' credential logic here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current URL is local, default credentials
                ' were enabled by the constructor rather than by a caller, and the new URL is not
                ' local. For example, moving from localhost port 8080 to another host clears them,
                ' while moving to localhost port 9000 keeps them. AndAlso stops early, so the new
                ' value is parsed only when the first two conditions are true.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment always happens, and it happens after the check, so the check
                ' above still sees the old URL through MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment marks the setting as explicit, including False. After that, the Url
        ''' setter leaves credentials exactly as the caller left them.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event fires once per finished Async call, including calls that failed or
        ''' were cancelled. If no handler is attached when the call finishes, the outcome is
        ''' dropped.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        Public Event asUploadEcommerceFileOnServerCompleted As asUploadEcommerceFileOnServerCompletedEventHandler
        
        Public Event asGetOrderDatabaseNameCompleted As asGetOrderDatabaseNameCompletedEventHandler
        
        Public Event asUpdateEcommerceDataCompleted As asUpdateEcommerceDataCompletedEventHandler
        
        Public Event asUploadEcommerceProductImagesOnServerCompleted As asUploadEcommerceProductImagesOnServerCompletedEventHandler
        
        Public Event GetFieldsOfTableCompleted As GetFieldsOfTableCompletedEventHandler
        
        Public Event GetEcomOrderCompleted As GetEcomOrderCompletedEventHandler
        
        Public Event UpdateDownloadStatusEcomOrderCompleted As UpdateDownloadStatusEcomOrderCompletedEventHandler
        
        Public Event CheckCompanyNameEcomOrderCompleted As CheckCompanyNameEcomOrderCompletedEventHandler
        
        Public Event asCompareAndCreateNewFieldsInTablesCompleted As asCompareAndCreateNewFieldsInTablesCompletedEventHandler
        
        Public Event GetOnlineReceiptCompleted As GetOnlineReceiptCompletedEventHandler
        
        Public Event GetOnlinePartyCompleted As GetOnlinePartyCompletedEventHandler
        
        Public Event DeletedDownloadedOnlineReceiptCompleted As DeletedDownloadedOnlineReceiptCompletedEventHandler
        
        Public Event UpdateMoneyWithDownloadStatusCompleted As UpdateMoneyWithDownloadStatusCompletedEventHandler
        
        Public Event GetEcommNotCreatedPartyCompleted As GetEcommNotCreatedPartyCompletedEventHandler
        
        Public Event UpdateEcommNotCreatedPartyCompleted As UpdateEcommNotCreatedPartyCompletedEventHandler
        
        ''' <summary>
        ''' Invoke finds this method by the name string, reads its SOAP attributes, serializes the
        ''' arguments, sends the request and blocks until the reply arrives. The string must stay
        ''' equal to the method name. New Object(-1) {} is a zero-length array, because this
        ''' operation takes no parameters. The reply's return value arrives as results(0) and is
        ''' cast to String. Faults and transport failures are thrown to the caller here, not
        ''' returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Such a call cannot be told apart from others in the handler
        ''' or targeted by CancelAsync with a specific state.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued. The cached delegate runs later and the outcome
        ''' arrives through HelloWorldCompleted. The userState is handed back unchanged with the
        ''' result and is also the key CancelAsync uses.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' HelloWorldCompletedEvent is the hidden backing field VB creates for the event. Testing
        ''' it for Nothing skips building event arguments when nobody is listening. The results
        ''' array, any error, the cancelled flag and the caller's state are copied across unchanged,
        ''' so failures surface in the event arguments rather than as exceptions.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The byte array carries the base64Binary data type, so it travels as base64 text inside
        ''' the XML. For example, a 3,000-byte buffer becomes 4,000 characters in the request body.
        ''' The whole array goes in one message, and Offset is sent as a plain number for the
        ''' service to interpret. The string reply is returned as it comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceFileOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceFileOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            Dim results() As Object = Me.Invoke("asUploadEcommerceFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUploadEcommerceFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            Me.asUploadEcommerceFileOnServerAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array must list values in the same order as the sync method's parameters.
        ''' Invoke and InvokeAsync match values to parameters by position, and each value is sent
        ''' under that parameter's element name.
        ''' </summary>
        Public Overloads Sub asUploadEcommerceFileOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            If (Me.asUploadEcommerceFileOnServerOperationCompleted Is Nothing) Then
                Me.asUploadEcommerceFileOnServerOperationCompleted = AddressOf Me.OnasUploadEcommerceFileOnServerOperationCompleted
            End If
            Me.InvokeAsync("asUploadEcommerceFileOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceFileOnServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished upload started through the Async overloads. It wraps the raw
        ''' outcome for subscribers of asUploadEcommerceFileOnServerCompleted.
        ''' </summary>
        Private Sub OnasUploadEcommerceFileOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadEcommerceFileOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUploadEcommerceFileOnServerCompleted(Me, New asUploadEcommerceFileOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one registration string and returns the service's string reply as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetOrderDatabaseName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetOrderDatabaseName(ByVal RegNo As String) As String
            Dim results() As Object = Me.Invoke("asGetOrderDatabaseName", New Object() {RegNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asGetOrderDatabaseNameAsync(ByVal RegNo As String)
            Me.asGetOrderDatabaseNameAsync(RegNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created only on the first call for this operation. Concurrent calls on
        ''' the same instance share it and are told apart by their userState.
        ''' </summary>
        Public Overloads Sub asGetOrderDatabaseNameAsync(ByVal RegNo As String, ByVal userState As Object)
            If (Me.asGetOrderDatabaseNameOperationCompleted Is Nothing) Then
                Me.asGetOrderDatabaseNameOperationCompleted = AddressOf Me.OnasGetOrderDatabaseNameOperationCompleted
            End If
            Me.InvokeAsync("asGetOrderDatabaseName", New Object() {RegNo}, Me.asGetOrderDatabaseNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnasGetOrderDatabaseNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.asGetOrderDatabaseNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asGetOrderDatabaseNameCompleted(Me, New asGetOrderDatabaseNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All eight parameters are Strings. Swapping two of them in the array below would still
        ''' compile, but it would send each value under the wrong element name. Keep the array order
        ''' tied to the parameter list. Any formatting of the field name and value strings is left
        ''' entirely to the caller and the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUpdateEcommerceData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUpdateEcommerceData(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String) As String
            Dim results() As Object = Me.Invoke("asUpdateEcommerceData", New Object() {RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asUpdateEcommerceDataAsync(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String)
            Me.asUpdateEcommerceDataAsync(RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same eight values in the same order as the sync method, plus the caller's state object.
        ''' </summary>
        Public Overloads Sub asUpdateEcommerceDataAsync(ByVal RegNo As String, ByVal asFileName As String, ByVal TableName As String, ByVal PrimaryFieldCopaireText As String, ByVal FieldsNameToInsert As String, ByVal FieldValueToInsert As String, ByVal UpdateFieldsStructure As String, ByVal WebMno As String, ByVal userState As Object)
            If (Me.asUpdateEcommerceDataOperationCompleted Is Nothing) Then
                Me.asUpdateEcommerceDataOperationCompleted = AddressOf Me.OnasUpdateEcommerceDataOperationCompleted
            End If
            Me.InvokeAsync("asUpdateEcommerceData", New Object() {RegNo, asFileName, TableName, PrimaryFieldCopaireText, FieldsNameToInsert, FieldValueToInsert, UpdateFieldsStructure, WebMno}, Me.asUpdateEcommerceDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the raw results, error, cancellation flag and state to
        ''' asUpdateEcommerceDataCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnasUpdateEcommerceDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUpdateEcommerceDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUpdateEcommerceDataCompleted(Me, New asUpdateEcommerceDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as the file upload above: base64 body, an Offset sent as a number,
        ''' and a registration string. The only differences are the SOAP action and the operation
        ''' name, which route it to a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceProductImagesOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceProductImagesOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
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
            Me.InvokeAsync("asUploadEcommerceProductImagesOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceProductImagesOnServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnasUploadEcommerceProductImagesOnServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.asUploadEcommerceProductImagesOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asUploadEcommerceProductImagesOnServerCompleted(Me, New asUploadEcommerceProductImagesOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is deserialized into a System.Data.DataTable from the schema and rows the
        ''' service sends. results(0) is cast directly, so a reply of another type fails with an
        ''' InvalidCastException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFieldsOfTable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFieldsOfTable(ByVal TablesName As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("GetFieldsOfTable", New Object() {TablesName})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetFieldsOfTableAsync(ByVal TablesName As String)
            Me.GetFieldsOfTableAsync(TablesName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the table-field request without blocking. The DataTable reaches subscribers of
        ''' GetFieldsOfTableCompleted through the event arguments.
        ''' </summary>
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
        ''' FromDate and ToDate are plain strings and are not parsed or formatted here. Whatever
        ''' text the caller builds is what the service receives. The reply is deserialized into a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEcomOrder(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetEcomOrder", New Object() {RegNo, FromDate, ToDate, Filter})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEcomOrderAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String)
            Me.GetEcomOrderAsync(RegNo, FromDate, ToDate, Filter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues GetEcomOrder with the same four strings and reports the DataSet through
        ''' GetEcomOrderCompleted.
        ''' </summary>
        Public Overloads Sub GetEcomOrderAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String, ByVal userState As Object)
            If (Me.GetEcomOrderOperationCompleted Is Nothing) Then
                Me.GetEcomOrderOperationCompleted = AddressOf Me.OnGetEcomOrderOperationCompleted
            End If
            Me.InvokeAsync("GetEcomOrder", New Object() {RegNo, FromDate, ToDate, Filter}, Me.GetEcomOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEcomOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEcomOrderCompleted(Me, New GetEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three strings identifying the registration, the order and the operator, and
        ''' returns the service's string reply unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadStatusEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadStatusEcomOrder(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String) As String
            Dim results() As Object = Me.Invoke("UpdateDownloadStatusEcomOrder", New Object() {RegNo, OrderID, OperatorName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateDownloadStatusEcomOrderAsync(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String)
            Me.UpdateDownloadStatusEcomOrderAsync(RegNo, OrderID, OperatorName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The order of RegNo, OrderID and OperatorName here must match the sync method. All three
        ''' are Strings, so a misordering would not be caught at compile time.
        ''' </summary>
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
        ''' Sends a registration and a company name, and returns the service's string reply without
        ''' checking it.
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
        ''' Sends a DataTable as a parameter. The XML serializer writes it with its schema, and it
        ''' refuses a DataTable whose TableName is empty, so callers should name the table before
        ''' calling. The first returned value is unboxed into an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asCompareAndCreateNewFieldsInTables", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asCompareAndCreateNewFieldsInTables(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String) As Integer
            Dim results() As Object = Me.Invoke("asCompareAndCreateNewFieldsInTables", New Object() {dtTableList, dbName})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub asCompareAndCreateNewFieldsInTablesAsync(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String)
            Me.asCompareAndCreateNewFieldsInTablesAsync(dtTableList, dbName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes the same DataTable reference to InvokeAsync. Serialization happens on the
        ''' background request, so changing the table before the call completes can change what is
        ''' sent.
        ''' </summary>
        Public Overloads Sub asCompareAndCreateNewFieldsInTablesAsync(ByVal dtTableList As System.Data.DataTable, ByVal dbName As String, ByVal userState As Object)
            If (Me.asCompareAndCreateNewFieldsInTablesOperationCompleted Is Nothing) Then
                Me.asCompareAndCreateNewFieldsInTablesOperationCompleted = AddressOf Me.OnasCompareAndCreateNewFieldsInTablesOperationCompleted
            End If
            Me.InvokeAsync("asCompareAndCreateNewFieldsInTables", New Object() {dtTableList, dbName}, Me.asCompareAndCreateNewFieldsInTablesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises asCompareAndCreateNewFieldsInTablesCompleted only when a handler is attached.
        ''' Otherwise the Integer result is lost.
        ''' </summary>
        Private Sub OnasCompareAndCreateNewFieldsInTablesOperationCompleted(ByVal arg As Object)
            If (Not (Me.asCompareAndCreateNewFieldsInTablesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asCompareAndCreateNewFieldsInTablesCompleted(Me, New asCompareAndCreateNewFieldsInTablesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Works like GetEcomOrder but without a filter argument. Both date strings pass through
        ''' unchanged and the reply is cast to a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineReceipt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineReceipt(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetOnlineReceipt", New Object() {RegNo, FromDate, ToDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetOnlineReceiptAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String)
            Me.GetOnlineReceiptAsync(RegNo, FromDate, ToDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the receipt query. The DataSet arrives through GetOnlineReceiptCompleted together
        ''' with the caller's state.
        ''' </summary>
        Public Overloads Sub GetOnlineReceiptAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal userState As Object)
            If (Me.GetOnlineReceiptOperationCompleted Is Nothing) Then
                Me.GetOnlineReceiptOperationCompleted = AddressOf Me.OnGetOnlineReceiptOperationCompleted
            End If
            Me.InvokeAsync("GetOnlineReceipt", New Object() {RegNo, FromDate, ToDate}, Me.GetOnlineReceiptOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineReceiptOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOnlineReceiptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOnlineReceiptCompleted(Me, New GetOnlineReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' LastRecord is sent as a string, with no conversion, next to the registration. The reply
        ''' is cast to a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineParty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineParty(ByVal RegNo As String, ByVal LastRecord As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetOnlineParty", New Object() {RegNo, LastRecord})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetOnlinePartyAsync(ByVal RegNo As String, ByVal LastRecord As String)
            Me.GetOnlinePartyAsync(RegNo, LastRecord, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the party query with RegNo then LastRecord, in that order.
        ''' </summary>
        Public Overloads Sub GetOnlinePartyAsync(ByVal RegNo As String, ByVal LastRecord As String, ByVal userState As Object)
            If (Me.GetOnlinePartyOperationCompleted Is Nothing) Then
                Me.GetOnlinePartyOperationCompleted = AddressOf Me.OnGetOnlinePartyOperationCompleted
            End If
            Me.InvokeAsync("GetOnlineParty", New Object() {RegNo, LastRecord}, Me.GetOnlinePartyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlinePartyOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOnlinePartyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOnlinePartyCompleted(Me, New GetOnlinePartyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends RegNo and Mno and returns the service's string reply as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletedDownloadedOnlineReceipt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletedDownloadedOnlineReceipt(ByVal RegNo As String, ByVal Mno As String) As String
            Dim results() As Object = Me.Invoke("DeletedDownloadedOnlineReceipt", New Object() {RegNo, Mno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeletedDownloadedOnlineReceiptAsync(ByVal RegNo As String, ByVal Mno As String)
            Me.DeletedDownloadedOnlineReceiptAsync(RegNo, Mno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same request asynchronously. A caller that needs to cancel one specific call
        ''' should pass a distinct userState.
        ''' </summary>
        Public Overloads Sub DeletedDownloadedOnlineReceiptAsync(ByVal RegNo As String, ByVal Mno As String, ByVal userState As Object)
            If (Me.DeletedDownloadedOnlineReceiptOperationCompleted Is Nothing) Then
                Me.DeletedDownloadedOnlineReceiptOperationCompleted = AddressOf Me.OnDeletedDownloadedOnlineReceiptOperationCompleted
            End If
            Me.InvokeAsync("DeletedDownloadedOnlineReceipt", New Object() {RegNo, Mno}, Me.DeletedDownloadedOnlineReceiptOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeletedDownloadedOnlineReceiptOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletedDownloadedOnlineReceiptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletedDownloadedOnlineReceiptCompleted(Me, New DeletedDownloadedOnlineReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as DeletedDownloadedOnlineReceipt but targets a different
        ''' SOAP action, so the two calls cannot be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateMoneyWithDownloadStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMoneyWithDownloadStatus(ByVal RegNo As String, ByVal Mno As String) As String
            Dim results() As Object = Me.Invoke("UpdateMoneyWithDownloadStatus", New Object() {RegNo, Mno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateMoneyWithDownloadStatusAsync(ByVal RegNo As String, ByVal Mno As String)
            Me.UpdateMoneyWithDownloadStatusAsync(RegNo, Mno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the update and reports the string reply through
        ''' UpdateMoneyWithDownloadStatusCompleted.
        ''' </summary>
        Public Overloads Sub UpdateMoneyWithDownloadStatusAsync(ByVal RegNo As String, ByVal Mno As String, ByVal userState As Object)
            If (Me.UpdateMoneyWithDownloadStatusOperationCompleted Is Nothing) Then
                Me.UpdateMoneyWithDownloadStatusOperationCompleted = AddressOf Me.OnUpdateMoneyWithDownloadStatusOperationCompleted
            End If
            Me.InvokeAsync("UpdateMoneyWithDownloadStatus", New Object() {RegNo, Mno}, Me.UpdateMoneyWithDownloadStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMoneyWithDownloadStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateMoneyWithDownloadStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateMoneyWithDownloadStatusCompleted(Me, New UpdateMoneyWithDownloadStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the registration string and casts the reply to a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEcommNotCreatedParty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEcommNotCreatedParty(ByVal RegNo As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("GetEcommNotCreatedParty", New Object() {RegNo})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetEcommNotCreatedPartyAsync(ByVal RegNo As String)
            Me.GetEcommNotCreatedPartyAsync(RegNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the lookup, and the DataTable reaches subscribers of
        ''' GetEcommNotCreatedPartyCompleted.
        ''' </summary>
        Public Overloads Sub GetEcommNotCreatedPartyAsync(ByVal RegNo As String, ByVal userState As Object)
            If (Me.GetEcommNotCreatedPartyOperationCompleted Is Nothing) Then
                Me.GetEcommNotCreatedPartyOperationCompleted = AddressOf Me.OnGetEcommNotCreatedPartyOperationCompleted
            End If
            Me.InvokeAsync("GetEcommNotCreatedParty", New Object() {RegNo}, Me.GetEcommNotCreatedPartyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEcommNotCreatedPartyOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEcommNotCreatedPartyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEcommNotCreatedPartyCompleted(Me, New GetEcommNotCreatedPartyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the DataTable Redt after RegNo. The same naming requirement as the other DataTable
        ''' parameter applies, and the first returned value is unboxed into an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateEcommNotCreatedParty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateEcommNotCreatedParty(ByVal RegNo As String, ByVal Redt As System.Data.DataTable) As Integer
            Dim results() As Object = Me.Invoke("UpdateEcommNotCreatedParty", New Object() {RegNo, Redt})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateEcommNotCreatedPartyAsync(ByVal RegNo As String, ByVal Redt As System.Data.DataTable)
            Me.UpdateEcommNotCreatedPartyAsync(RegNo, Redt, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the upload of Redt. The Integer result arrives through
        ''' UpdateEcommNotCreatedPartyCompleted.
        ''' </summary>
        Public Overloads Sub UpdateEcommNotCreatedPartyAsync(ByVal RegNo As String, ByVal Redt As System.Data.DataTable, ByVal userState As Object)
            If (Me.UpdateEcommNotCreatedPartyOperationCompleted Is Nothing) Then
                Me.UpdateEcommNotCreatedPartyOperationCompleted = AddressOf Me.OnUpdateEcommNotCreatedPartyOperationCompleted
            End If
            Me.InvokeAsync("UpdateEcommNotCreatedParty", New Object() {RegNo, Redt}, Me.UpdateEcommNotCreatedPartyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last of the per-operation handlers. It follows the same pattern of wrapping the raw
        ''' InvokeCompletedEventArgs into the operation's typed arguments.
        ''' </summary>
        Private Sub OnUpdateEcommNotCreatedPartyOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateEcommNotCreatedPartyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateEcommNotCreatedPartyCompleted(Me, New UpdateEcommNotCreatedPartyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call started with this same
        ''' userState. That call's Completed event then reports Cancelled rather than a result.
        ''' Passing a state no pending call used has no effect on other calls.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local for the credential logic in the constructor
        ''' and the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance, is treated as not local instead of being
            ' parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri requires an absolute URI here. A relative or malformed string throws
            ' UriFormatException, and that exception propagates out of the constructor or the Url
            ' setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
