' Sends SOAP requests to a remote service and turns the replies into plain .NET values, with one
' group of members per operation. Each operation has a blocking function that calls Invoke with
' its arguments in declaration order and casts the first reply value. Each also has two async
' overloads: the shorter forwards with a Nothing user state, and the longer stores a callback
' delegate in a field on first use and starts InvokeAsync. When an async call ends, the base class
' runs the private On...Completed handler, which wraps the outcome in an operation-specific args
' object and raises the matching Completed event. Attach handlers before starting an async call,
' because a completion with no subscribers is dropped without trace.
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
        ''' Completion callback for the partial-file upload call. It runs when an InvokeAsync given
        ''' this sub as its callback finishes, and it passes that outcome to subscribers of
        ''' asUploadPartialFileOnPMSCLOUDCompleted.
        ''' </summary>
        Private Sub OnasUploadPartialFileOnPMSCLOUDOperationCompleted(ByVal arg As Object)
            ' Not binds more loosely than Is, so this reads as Not (field Is Nothing). The field
            ' is the hidden delegate behind the event, so when nobody has subscribed the args
            ' object is never built and the result is discarded.
            If (Not (Me.asUploadPartialFileOnPMSCLOUDCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs to its callback, so this cast
                ' holds for calls started through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. A server
                ' fault or network failure arrives in Error rather than being thrown, so handlers
                ' should check it before reading any result.
                RaiseEvent asUploadPartialFileOnPMSCLOUDCompleted(Me, New asUploadPartialFileOnPMSCLOUDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With Literal use and Wrapped style, the request body is one element named after the
        ''' operation, and its children are named after the parameters. Renaming asRegNo or
        ''' asFilePrefix therefore changes the XML the server receives, and the action string must
        ''' keep matching the server's operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnListOfFileToRestore", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnListOfFileToRestore(ByVal asRegNo As String, ByVal asFilePrefix As String) As String
            ' Invoke looks up this function's metadata by the name string and pairs the array
            ' items with its parameters by position. The string must equal the function's name,
            ' and the array order must follow the parameter list. The call blocks until the reply
            ' arrives and throws on a SOAP fault or transport error.
            Dim results() As Object = Me.Invoke("asReturnListOfFileToRestore", New Object() {asRegNo, asFilePrefix})
            ' The reply carries its single return value at index 0. CType of a Nothing value
            ' yields Nothing for a String, so callers should allow for a Nothing list.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as user state means the completion event cannot tell this call apart
        ''' from other calls started the same way.
        ''' </summary>
        Public Overloads Sub asReturnListOfFileToRestoreAsync(ByVal asRegNo As String, ByVal asFilePrefix As String)
            Me.asReturnListOfFileToRestoreAsync(asRegNo, asFilePrefix, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, and the reply arrives later through
        ''' asReturnListOfFileToRestoreCompleted. userState comes back unchanged in the event args.
        ''' It is also the key the base class uses to track the pending call and to cancel it
        ''' through CancelAsync, so overlapping calls should each pass their own object.
        ''' </summary>
        Public Overloads Sub asReturnListOfFileToRestoreAsync(ByVal asRegNo As String, ByVal asFilePrefix As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and cached in this field,
            ' so later calls reuse the same delegate instead of allocating a new one.
            If (Me.asReturnListOfFileToRestoreOperationCompleted Is Nothing) Then
                Me.asReturnListOfFileToRestoreOperationCompleted = AddressOf Me.OnasReturnListOfFileToRestoreOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so a call started from a
            ' UI thread runs its completion handler and event on that thread. Arguments are packed
            ' in the same order as in the synchronous function.
            Me.InvokeAsync("asReturnListOfFileToRestore", New Object() {asRegNo, asFilePrefix}, Me.asReturnListOfFileToRestoreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same forwarding as the upload handler above, for the restore-list operation; with no
        ''' event subscribers the string result is dropped.
        ''' </summary>
        Private Sub OnasReturnListOfFileToRestoreOperationCompleted(ByVal arg As Object)
            If (Not (Me.asReturnListOfFileToRestoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asReturnListOfFileToRestoreCompleted(Me, New asReturnListOfFileToRestoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as asReturnListOfFileToRestore, with two string parameters and a
        ''' string reply, but sent under its own action and element name, so the two operations stay
        ''' distinct on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnListOfFileToRestore_MultiReg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnListOfFileToRestore_MultiReg(ByVal asRegNo As String, ByVal asFilePrefix As String) As String
            Dim results() As Object = Me.Invoke("asReturnListOfFileToRestore_MultiReg", New Object() {asRegNo, asFilePrefix})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asReturnListOfFileToRestore_MultiRegAsync(ByVal asRegNo As String, ByVal asFilePrefix As String)
            Me.asReturnListOfFileToRestore_MultiRegAsync(asRegNo, asFilePrefix, Nothing)
        End Sub
        
        ''' <summary>
        ''' This operation keeps its own cached callback field and its own Completed event, so
        ''' subscribing to the single-registration event does not deliver results of this one.
        ''' </summary>
        Public Overloads Sub asReturnListOfFileToRestore_MultiRegAsync(ByVal asRegNo As String, ByVal asFilePrefix As String, ByVal userState As Object)
            If (Me.asReturnListOfFileToRestore_MultiRegOperationCompleted Is Nothing) Then
                Me.asReturnListOfFileToRestore_MultiRegOperationCompleted = AddressOf Me.OnasReturnListOfFileToRestore_MultiRegOperationCompleted
            End If
            Me.InvokeAsync("asReturnListOfFileToRestore_MultiReg", New Object() {asRegNo, asFilePrefix}, Me.asReturnListOfFileToRestore_MultiRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnasReturnListOfFileToRestore_MultiRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.asReturnListOfFileToRestore_MultiRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asReturnListOfFileToRestore_MultiRegCompleted(Me, New asReturnListOfFileToRestore_MultiRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply holds the table's schema and rows as XML, which the serializer rebuilds into a
        ''' new DataTable object on the client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_ReadCloudInfoData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function JK_ReadCloudInfoData(ByVal licno As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("JK_ReadCloudInfoData", New Object() {licno})
            ' This is a cast, not a conversion: a deserialized value of another type makes this
            ' line throw InvalidCastException, while a Nothing reply comes through as Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub JK_ReadCloudInfoDataAsync(ByVal licno As String)
            Me.JK_ReadCloudInfoDataAsync(licno, Nothing)
        End Sub
        
        Public Overloads Sub JK_ReadCloudInfoDataAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.JK_ReadCloudInfoDataOperationCompleted Is Nothing) Then
                Me.JK_ReadCloudInfoDataOperationCompleted = AddressOf Me.OnJK_ReadCloudInfoDataOperationCompleted
            End If
            ' Uses JK_ReadCloudInfoDataOperationCompleted, a field separate from the write
            ' operation's, so read and write completions never cross.
            Me.InvokeAsync("JK_ReadCloudInfoData", New Object() {licno}, Me.JK_ReadCloudInfoDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnJK_ReadCloudInfoDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_ReadCloudInfoDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_ReadCloudInfoDataCompleted(Me, New JK_ReadCloudInfoDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataTable and receives one back. XML serialization of a DataTable needs its
        ''' TableName set, so a dtr without a name fails on the client before anything is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_WriteCloudInfoData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function JK_WriteCloudInfoData(ByVal licno As String, ByVal dtr As System.Data.DataTable) As System.Data.DataTable
            ' The returned table is built fresh from the reply XML. dtr itself is only serialized,
            ' and anything in the reply appears only in the return value.
            Dim results() As Object = Me.Invoke("JK_WriteCloudInfoData", New Object() {licno, dtr})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub JK_WriteCloudInfoDataAsync(ByVal licno As String, ByVal dtr As System.Data.DataTable)
            Me.JK_WriteCloudInfoDataAsync(licno, dtr, Nothing)
        End Sub
        
        Public Overloads Sub JK_WriteCloudInfoDataAsync(ByVal licno As String, ByVal dtr As System.Data.DataTable, ByVal userState As Object)
            If (Me.JK_WriteCloudInfoDataOperationCompleted Is Nothing) Then
                Me.JK_WriteCloudInfoDataOperationCompleted = AddressOf Me.OnJK_WriteCloudInfoDataOperationCompleted
            End If
            Me.InvokeAsync("JK_WriteCloudInfoData", New Object() {licno, dtr}, Me.JK_WriteCloudInfoDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The DataTable returned by the write call reaches subscribers through
        ''' JK_WriteCloudInfoDataCompletedEventArgs, together with any Error.
        ''' </summary>
        Private Sub OnJK_WriteCloudInfoDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_WriteCloudInfoDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_WriteCloudInfoDataCompleted(Me, New JK_WriteCloudInfoDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string arguments, asLicNo then asGUID, and a Boolean reply carried as an xsd boolean
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asValidateGUIDFromSeverWithClientEnd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asValidateGUIDFromSeverWithClientEnd(ByVal asLicNo As String, ByVal asGUID As String) As Boolean
            Dim results() As Object = Me.Invoke("asValidateGUIDFromSeverWithClientEnd", New Object() {asLicNo, asGUID})
            ' CType to Boolean turns a Nothing result into False, so a reply without a value looks
            ' the same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub asValidateGUIDFromSeverWithClientEndAsync(ByVal asLicNo As String, ByVal asGUID As String)
            Me.asValidateGUIDFromSeverWithClientEndAsync(asLicNo, asGUID, Nothing)
        End Sub
        
        Public Overloads Sub asValidateGUIDFromSeverWithClientEndAsync(ByVal asLicNo As String, ByVal asGUID As String, ByVal userState As Object)
            If (Me.asValidateGUIDFromSeverWithClientEndOperationCompleted Is Nothing) Then
                Me.asValidateGUIDFromSeverWithClientEndOperationCompleted = AddressOf Me.OnasValidateGUIDFromSeverWithClientEndOperationCompleted
            End If
            Me.InvokeAsync("asValidateGUIDFromSeverWithClientEnd", New Object() {asLicNo, asGUID}, Me.asValidateGUIDFromSeverWithClientEndOperationCompleted, userState)
        End Sub
        
        Private Sub OnasValidateGUIDFromSeverWithClientEndOperationCompleted(ByVal arg As Object)
            If (Not (Me.asValidateGUIDFromSeverWithClientEndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asValidateGUIDFromSeverWithClientEndCompleted(Me, New asValidateGUIDFromSeverWithClientEndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' asType and asWhatToReturn are Integers and go out as xsd int elements. Nothing here
        ''' checks their range, so any Integer value, including a negative one, is sent as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asReturnValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asReturnValues(ByVal asLicenseNoORGUIDNo As String, ByVal asType As Integer, ByVal asWhatToReturn As Integer) As String
            ' The Integer arguments are boxed into the Object array, and their positions after
            ' asLicenseNoORGUIDNo must match the parameter order for Invoke to map them correctly.
            Dim results() As Object = Me.Invoke("asReturnValues", New Object() {asLicenseNoORGUIDNo, asType, asWhatToReturn})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asReturnValuesAsync(ByVal asLicenseNoORGUIDNo As String, ByVal asType As Integer, ByVal asWhatToReturn As Integer)
            Me.asReturnValuesAsync(asLicenseNoORGUIDNo, asType, asWhatToReturn, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState, the last position in this overload, is never sent to the server and only
        ''' comes back in asReturnValuesCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub asReturnValuesAsync(ByVal asLicenseNoORGUIDNo As String, ByVal asType As Integer, ByVal asWhatToReturn As Integer, ByVal userState As Object)
            If (Me.asReturnValuesOperationCompleted Is Nothing) Then
                Me.asReturnValuesOperationCompleted = AddressOf Me.OnasReturnValuesOperationCompleted
            End If
            Me.InvokeAsync("asReturnValues", New Object() {asLicenseNoORGUIDNo, asType, asWhatToReturn}, Me.asReturnValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnasReturnValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.asReturnValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asReturnValuesCompleted(Me, New asReturnValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One prjtype string in and a DataTable out; the reply follows the same deserialization
        ''' and cast rules as JK_ReadCloudInfoData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnLinkAndFileNameAccordintToPrjType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnLinkAndFileNameAccordintToPrjType(ByVal prjtype As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("mpReturnLinkAndFileNameAccordintToPrjType", New Object() {prjtype})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub mpReturnLinkAndFileNameAccordintToPrjTypeAsync(ByVal prjtype As String)
            Me.mpReturnLinkAndFileNameAccordintToPrjTypeAsync(prjtype, Nothing)
        End Sub
        
        ''' <summary>
        ''' As elsewhere, the delegate field is filled on first use; setting it to Nothing would
        ''' only cause it to be recreated on the next call.
        ''' </summary>
        Public Overloads Sub mpReturnLinkAndFileNameAccordintToPrjTypeAsync(ByVal prjtype As String, ByVal userState As Object)
            If (Me.mpReturnLinkAndFileNameAccordintToPrjTypeOperationCompleted Is Nothing) Then
                Me.mpReturnLinkAndFileNameAccordintToPrjTypeOperationCompleted = AddressOf Me.OnmpReturnLinkAndFileNameAccordintToPrjTypeOperationCompleted
            End If
            Me.InvokeAsync("mpReturnLinkAndFileNameAccordintToPrjType", New Object() {prjtype}, Me.mpReturnLinkAndFileNameAccordintToPrjTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnLinkAndFileNameAccordintToPrjTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnLinkAndFileNameAccordintToPrjTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnLinkAndFileNameAccordintToPrjTypeCompleted(Me, New mpReturnLinkAndFileNameAccordintToPrjTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One licno string in and one string out; any parsing of the reply into other values is
        ''' left to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpCheckLicenceAndReturnPRjType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpCheckLicenceAndReturnPRjType(ByVal licno As String) As String
            Dim results() As Object = Me.Invoke("mpCheckLicenceAndReturnPRjType", New Object() {licno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpCheckLicenceAndReturnPRjTypeAsync(ByVal licno As String)
            Me.mpCheckLicenceAndReturnPRjTypeAsync(licno, Nothing)
        End Sub
        
        Public Overloads Sub mpCheckLicenceAndReturnPRjTypeAsync(ByVal licno As String, ByVal userState As Object)
            If (Me.mpCheckLicenceAndReturnPRjTypeOperationCompleted Is Nothing) Then
                Me.mpCheckLicenceAndReturnPRjTypeOperationCompleted = AddressOf Me.OnmpCheckLicenceAndReturnPRjTypeOperationCompleted
            End If
            Me.InvokeAsync("mpCheckLicenceAndReturnPRjType", New Object() {licno}, Me.mpCheckLicenceAndReturnPRjTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpCheckLicenceAndReturnPRjTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpCheckLicenceAndReturnPRjTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpCheckLicenceAndReturnPRjTypeCompleted(Me, New mpCheckLicenceAndReturnPRjTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' clientsno travels as text, so any leading zeros or formatting in it reach the server
        ''' untouched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnSMSAllot", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnSMSAllot(ByVal clientsno As String) As String
            Dim results() As Object = Me.Invoke("mpReturnSMSAllot", New Object() {clientsno})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnSMSAllotAsync(ByVal clientsno As String)
            Me.mpReturnSMSAllotAsync(clientsno, Nothing)
        End Sub
        
        Public Overloads Sub mpReturnSMSAllotAsync(ByVal clientsno As String, ByVal userState As Object)
            If (Me.mpReturnSMSAllotOperationCompleted Is Nothing) Then
                Me.mpReturnSMSAllotOperationCompleted = AddressOf Me.OnmpReturnSMSAllotOperationCompleted
            End If
            Me.InvokeAsync("mpReturnSMSAllot", New Object() {clientsno}, Me.mpReturnSMSAllotOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnSMSAllotOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnSMSAllotCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnSMSAllotCompleted(Me, New mpReturnSMSAllotCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one identifier string and returns a string; the async overloads deliver the reply
        ''' through mpReturnEcomWebsiteCompleted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnEcomWebsite", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnEcomWebsite(ByVal mpLicenseNoORGUIDNo As String) As String
            Dim results() As Object = Me.Invoke("mpReturnEcomWebsite", New Object() {mpLicenseNoORGUIDNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub mpReturnEcomWebsiteAsync(ByVal mpLicenseNoORGUIDNo As String)
            Me.mpReturnEcomWebsiteAsync(mpLicenseNoORGUIDNo, Nothing)
        End Sub
        
        Public Overloads Sub mpReturnEcomWebsiteAsync(ByVal mpLicenseNoORGUIDNo As String, ByVal userState As Object)
            If (Me.mpReturnEcomWebsiteOperationCompleted Is Nothing) Then
                Me.mpReturnEcomWebsiteOperationCompleted = AddressOf Me.OnmpReturnEcomWebsiteOperationCompleted
            End If
            Me.InvokeAsync("mpReturnEcomWebsite", New Object() {mpLicenseNoORGUIDNo}, Me.mpReturnEcomWebsiteOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnEcomWebsiteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpReturnEcomWebsiteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpReturnEcomWebsiteCompleted(Me, New mpReturnEcomWebsiteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every parameter is a String, so the compiler cannot catch arguments passed in the wrong
        ''' order; passing them by name at the call site avoids silently swapped values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetOTP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetOTP(ByVal asPartyReg As String, ByVal asVerificationCode As String, ByVal asSituationForOTP As String, ByVal asComputerName As String, ByVal asSourceOperator As String) As String
            ' The array must list the five values exactly as declared, because Invoke pairs them
            ' with the wrapped parameter elements by index.
            Dim results() As Object = Me.Invoke("asGetOTP", New Object() {asPartyReg, asVerificationCode, asSituationForOTP, asComputerName, asSourceOperator})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asGetOTPAsync(ByVal asPartyReg As String, ByVal asVerificationCode As String, ByVal asSituationForOTP As String, ByVal asComputerName As String, ByVal asSourceOperator As String)
            Me.asGetOTPAsync(asPartyReg, asVerificationCode, asSituationForOTP, asComputerName, asSourceOperator, Nothing)
        End Sub
        
        Public Overloads Sub asGetOTPAsync(ByVal asPartyReg As String, ByVal asVerificationCode As String, ByVal asSituationForOTP As String, ByVal asComputerName As String, ByVal asSourceOperator As String, ByVal userState As Object)
            If (Me.asGetOTPOperationCompleted Is Nothing) Then
                Me.asGetOTPOperationCompleted = AddressOf Me.OnasGetOTPOperationCompleted
            End If
            Me.InvokeAsync("asGetOTP", New Object() {asPartyReg, asVerificationCode, asSituationForOTP, asComputerName, asSourceOperator}, Me.asGetOTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnasGetOTPOperationCompleted(ByVal arg As Object)
            ' If a caller starts asGetOTPAsync without handling asGetOTPCompleted, the returned
            ' string is lost here, and a failed request goes unnoticed because Error is never
            ' read.
            If (Not (Me.asGetOTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asGetOTPCompleted(Me, New asGetOTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eight string parameters, each sent as a separate wrapped element. verdatetime is text,
        ''' so whatever date format the caller builds is exactly what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asSaveOTPLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asSaveOTPLog(ByVal UserName As String, ByVal FirmName As String, ByVal LICNo As String, ByVal asVerificationCode As String, ByVal GeneratedOTP As String, ByVal ComputerName As String, ByVal RequestSource As String, ByVal verdatetime As String) As String
            ' The array mirrors the parameter list one to one, from UserName to verdatetime.
            ' Adding a field means changing the signature, this array and both async overloads
            ' together.
            Dim results() As Object = Me.Invoke("asSaveOTPLog", New Object() {UserName, FirmName, LICNo, asVerificationCode, GeneratedOTP, ComputerName, RequestSource, verdatetime})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub asSaveOTPLogAsync(ByVal UserName As String, ByVal FirmName As String, ByVal LICNo As String, ByVal asVerificationCode As String, ByVal GeneratedOTP As String, ByVal ComputerName As String, ByVal RequestSource As String, ByVal verdatetime As String)
            Me.asSaveOTPLogAsync(UserName, FirmName, LICNo, asVerificationCode, GeneratedOTP, ComputerName, RequestSource, verdatetime, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes after the eight log fields and stays on the client; only the first eight
        ''' values go into the request array.
        ''' </summary>
        Public Overloads Sub asSaveOTPLogAsync(ByVal UserName As String, ByVal FirmName As String, ByVal LICNo As String, ByVal asVerificationCode As String, ByVal GeneratedOTP As String, ByVal ComputerName As String, ByVal RequestSource As String, ByVal verdatetime As String, ByVal userState As Object)
            If (Me.asSaveOTPLogOperationCompleted Is Nothing) Then
                Me.asSaveOTPLogOperationCompleted = AddressOf Me.OnasSaveOTPLogOperationCompleted
            End If
            Me.InvokeAsync("asSaveOTPLog", New Object() {UserName, FirmName, LICNo, asVerificationCode, GeneratedOTP, ComputerName, RequestSource, verdatetime}, Me.asSaveOTPLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnasSaveOTPLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.asSaveOTPLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent asSaveOTPLogCompleted(Me, New asSaveOTPLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute with base64Binary makes fileByte travel as Base64 text inside
        ''' the request, which grows it by a third. For example, a 300,000-byte file becomes 400,000
        ''' characters, all held in memory in one request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmUploadXMLFileToWeb", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmUploadXMLFileToWeb(ByVal fileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal fileByte() As Byte, ByVal licNo As String) As String
            ' fileName, fileByte and licNo are sent together in one call, so the whole file must
            ' already be read into the byte array before calling.
            Dim results() As Object = Me.Invoke("dmUploadXMLFileToWeb", New Object() {fileName, fileByte, licNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub dmUploadXMLFileToWebAsync(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String)
            Me.dmUploadXMLFileToWebAsync(fileName, fileByte, licNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async overloads lack the base64Binary attribute, but InvokeAsync takes serialization
        ''' rules from the synchronous function's metadata found by name, so the encoding is the
        ''' same on both paths.
        ''' </summary>
        Public Overloads Sub dmUploadXMLFileToWebAsync(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String, ByVal userState As Object)
            If (Me.dmUploadXMLFileToWebOperationCompleted Is Nothing) Then
                Me.dmUploadXMLFileToWebOperationCompleted = AddressOf Me.OndmUploadXMLFileToWebOperationCompleted
            End If
            Me.InvokeAsync("dmUploadXMLFileToWeb", New Object() {fileName, fileByte, licNo}, Me.dmUploadXMLFileToWebOperationCompleted, userState)
        End Sub
        
        Private Sub OndmUploadXMLFileToWebOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmUploadXMLFileToWebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmUploadXMLFileToWebCompleted(Me, New dmUploadXMLFileToWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only names are sent here: a file name, a table name and the licence number, with no file
        ''' content. Three strings go in and one string reply comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmSaveStockXmlToDBfile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmSaveStockXmlToDBfile(ByVal flName As String, ByVal tableName As String, ByVal licNo As String) As String
            ' Same positional mapping as the other operations: flName, tableName, licNo, in that
            ' order.
            Dim results() As Object = Me.Invoke("dmSaveStockXmlToDBfile", New Object() {flName, tableName, licNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub dmSaveStockXmlToDBfileAsync(ByVal flName As String, ByVal tableName As String, ByVal licNo As String)
            Me.dmSaveStockXmlToDBfileAsync(flName, tableName, licNo, Nothing)
        End Sub
        
        Public Overloads Sub dmSaveStockXmlToDBfileAsync(ByVal flName As String, ByVal tableName As String, ByVal licNo As String, ByVal userState As Object)
            If (Me.dmSaveStockXmlToDBfileOperationCompleted Is Nothing) Then
                Me.dmSaveStockXmlToDBfileOperationCompleted = AddressOf Me.OndmSaveStockXmlToDBfileOperationCompleted
            End If
            Me.InvokeAsync("dmSaveStockXmlToDBfile", New Object() {flName, tableName, licNo}, Me.dmSaveStockXmlToDBfileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other handlers, this forwards Results, Error, Cancelled and UserState unchanged
        ''' to subscribers of dmSaveStockXmlToDBfileCompleted, or drops them when there are none.
        ''' </summary>
        Private Sub OndmSaveStockXmlToDBfileOperationCompleted(ByVal arg As Object)
            If (Not (Me.dmSaveStockXmlToDBfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dmSaveStockXmlToDBfileCompleted(Me, New dmSaveStockXmlToDBfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
