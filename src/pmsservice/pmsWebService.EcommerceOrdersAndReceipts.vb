' Client-side SOAP calls for e-commerce orders, product image uploads, receipts, a table list,
' mail and payment text. Each remote operation comes as a blocking function and a pair of
' event-based asynchronous overloads. A blocking function packs its arguments into an object array
' in declared order and hands it, with the operation name, to the inherited Invoke. It then casts
' the first element of the returned array to its declared type. An asynchronous overload builds
' the operation's completion callback on first use and starts InvokeAsync; that callback later
' wraps the framework's completion data in the operation's own event arguments and raises its
' Completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub asGetEcommDataUploadPathAsync()
            ' Passing Nothing as the user state gives this call no caller-chosen token, so a
            ' Completed handler cannot tell it apart from another call started the same way, and
            ' CancelAsync has no distinct token to aim at.
            Me.asGetEcommDataUploadPathAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asGetEcommDataUploadPathAsync(ByVal userState As Object)
            ' The callback delegate is created only when its field is still Nothing and is then
            ' kept, so every later call for this operation reuses the same delegate instead of
            ' making a new one.
            If (Me.asGetEcommDataUploadPathOperationCompleted Is Nothing) Then
                ' AddressOf binds the private handler below to this proxy instance, which is how
                ' the completion gets back to this object's event.
                Me.asGetEcommDataUploadPathOperationCompleted = AddressOf Me.OnasGetEcommDataUploadPathOperationCompleted
            End If
            ' New Object(-1) {} declares an array whose upper bound is -1, which means zero
            ' elements, so the request carries no parameters. InvokeAsync returns at once, and the
            ' outcome comes back later through the callback set above. That callback runs on the
            ' synchronization context captured when the call started, which in a Windows Forms app
            ' is the UI thread.
            Me.InvokeAsync("asGetEcommDataUploadPath", New Object(-1) {}, Me.asGetEcommDataUploadPathOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion object for this operation once the request has
        ''' finished, failed or been cancelled.
        ''' </summary>
        Private Sub OnasGetEcommDataUploadPathOperationCompleted(ByVal arg As Object)
            ' Me.asGetEcommDataUploadPathCompletedEvent is the hidden delegate field that Visual
            ' Basic creates behind the event. When no handler is attached it is Nothing, and the
            ' result, including any error, is dropped without notice.
            If (Not (Me.asGetEcommDataUploadPathCompletedEvent) Is Nothing) Then
                ' The argument arrives as Object because the callback has the SendOrPostCallback
                ' shape. The cast to InvokeCompletedEventArgs holds because that is the type
                ' InvokeAsync posts to its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. A handler
                ' should therefore look at Error and Cancelled before relying on any result from
                ' these event arguments.
                RaiseEvent asGetEcommDataUploadPathCompleted(Me, New asGetEcommDataUploadPathCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceProductImagesOnServer_230621", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceProductImagesOnServer_230621(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' The operation name string must match this method's own name, because Invoke looks up
            ' the SOAP metadata for the call by that name on this class; renaming one without the
            ' other fails at run time. The four values go into the array in parameter order, and
            ' that is the order they are written as children of the wrapped request element. The
            ' byte buffer travels as base64 text, as the XmlElement attribute on it requires.
            Dim results() As Object = Me.Invoke("asUploadEcommerceProductImagesOnServer_230621", New Object() {asFileName, buffer, Offset, asRegNo})
            ' Invoke puts the deserialized return value at index 0 of its result array. A SOAP
            ' fault or transport failure is thrown out of Invoke instead, so this line runs only
            ' on success. If the service returns no value, CType turns Nothing into a Nothing
            ' String without raising an error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asUploadEcommerceProductImagesOnServer_230621Async(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            ' Same four arguments as the blocking function, with Nothing added as the user state.
            Me.asUploadEcommerceProductImagesOnServer_230621Async(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asUploadEcommerceProductImagesOnServer_230621Async(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            ' This operation keeps its own callback field, separate from the upload operation
            ' without the suffix, so each upload variant raises only its own Completed event.
            If (Me.asUploadEcommerceProductImagesOnServer_230621OperationCompleted Is Nothing) Then
                ' The handler bound here raises
                ' asUploadEcommerceProductImagesOnServer_230621Completed and no other event.
                Me.asUploadEcommerceProductImagesOnServer_230621OperationCompleted = AddressOf Me.OnasUploadEcommerceProductImagesOnServer_230621OperationCompleted
            End If
            ' The argument order must match the blocking function above, because both target the
            ' same remote operation name and the values are matched to its declared parameters by
            ' position.
            Me.InvokeAsync("asUploadEcommerceProductImagesOnServer_230621", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceProductImagesOnServer_230621OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once per started upload of this variant, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnasUploadEcommerceProductImagesOnServer_230621OperationCompleted(ByVal arg As Object)
            ' With no handler attached, nothing is raised, so an asynchronous upload error on this
            ' variant goes unseen unless someone subscribes before the call finishes.
            If (Not (Me.asUploadEcommerceProductImagesOnServer_230621CompletedEvent) Is Nothing) Then
                ' The framework posts an InvokeCompletedEventArgs, which is why this cast
                ' succeeds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The caller's userState is handed back unchanged, so it can be used to match this
                ' completion to the upload that started it.
                RaiseEvent asUploadEcommerceProductImagesOnServer_230621Completed(Me, New asUploadEcommerceProductImagesOnServer_230621CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asUploadEcommerceProductImagesOnServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asUploadEcommerceProductImagesOnServer(ByVal asFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String) As String
            ' This function differs from the upload above only in the operation name and the SOAP
            ' action it sends. The argument packing, the base64 buffer and the handling of the
            ' string result are the same.
            Dim results() As Object = Me.Invoke("asUploadEcommerceProductImagesOnServer", New Object() {asFileName, buffer, Offset, asRegNo})
            ' Only the first element of the result array is read, because this operation declares
            ' a single String return and no out parameters.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asUploadEcommerceProductImagesOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String)
            ' Forwards with Nothing as the user state, so overlapping uploads started through this
            ' overload cannot be told apart in the Completed handler.
            Me.asUploadEcommerceProductImagesOnServerAsync(asFileName, buffer, Offset, asRegNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asUploadEcommerceProductImagesOnServerAsync(ByVal asFileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal asRegNo As String, ByVal userState As Object)
            ' First use of this operation creates the callback; later calls find the field already
            ' set and skip the assignment.
            If (Me.asUploadEcommerceProductImagesOnServerOperationCompleted Is Nothing) Then
                Me.asUploadEcommerceProductImagesOnServerOperationCompleted = AddressOf Me.OnasUploadEcommerceProductImagesOnServerOperationCompleted
            End If
            ' As with the blocking form, the string given to InvokeAsync has to match the name of
            ' the synchronous method on this class for the call metadata to be found.
            Me.InvokeAsync("asUploadEcommerceProductImagesOnServer", New Object() {asFileName, buffer, Offset, asRegNo}, Me.asUploadEcommerceProductImagesOnServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the generic completion callback to this operation's strongly typed Completed
        ''' event.
        ''' </summary>
        Private Sub OnasUploadEcommerceProductImagesOnServerOperationCompleted(ByVal arg As Object)
            ' Checking the hidden event field first avoids building event arguments that nobody
            ' would receive.
            If (Not (Me.asUploadEcommerceProductImagesOnServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any exception from the call. When it is set, the result in Results
                ' should not be relied on.
                RaiseEvent asUploadEcommerceProductImagesOnServerCompleted(Me, New asUploadEcommerceProductImagesOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetEcommTableList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetEcommTableList() As System.Data.DataTable
            ' No arguments are sent: the zero-length array, with upper bound -1, produces an empty
            ' wrapper element. The table comes back as XML that the serializer rebuilds into a
            ' DataTable, so its columns and rows are whatever the service filled in.
            Dim results() As Object = Me.Invoke("asGetEcommTableList", New Object(-1) {})
            ' A Nothing result casts to Nothing, so callers should check for it before reading
            ' Rows or Columns.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asGetEcommTableListAsync()
            ' Convenience form that starts the table-list call without a user state.
            Me.asGetEcommTableListAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asGetEcommTableListAsync(ByVal userState As Object)
            ' The field is tested for Nothing so the delegate is made only on the first
            ' asynchronous table-list request.
            If (Me.asGetEcommTableListOperationCompleted Is Nothing) Then
                Me.asGetEcommTableListOperationCompleted = AddressOf Me.OnasGetEcommTableListOperationCompleted
            End If
            ' Like the blocking form, this sends an empty parameter array. The DataTable reaches
            ' the handler through the event arguments rather than as a return value.
            Me.InvokeAsync("asGetEcommTableList", New Object(-1) {}, Me.asGetEcommTableListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous table-list call ends in any way.
        ''' </summary>
        Private Sub OnasGetEcommTableListOperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed to asGetEcommTableListCompleted, the deserialized table
            ' is discarded here.
            If (Not (Me.asGetEcommTableListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array from the framework goes into the new event arguments as it is,
                ' and that is where the handler obtains the table.
                RaiseEvent asGetEcommTableListCompleted(Me, New asGetEcommTableListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SafexPaymentFromOtherLoacation_DataWithTextOnly", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SafexPaymentFromOtherLoacation_DataWithTextOnly(ByVal Data As String) As String
            ' The whole payload is one string sent as a single text element. Any structure inside
            ' it is defined by the caller and the service, since this method neither builds nor
            ' checks it.
            Dim results() As Object = Me.Invoke("SafexPaymentFromOtherLoacation_DataWithTextOnly", New Object() {Data})
            ' The reply is also a single string, returned exactly as the service sent it, or
            ' Nothing if it sent none.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SafexPaymentFromOtherLoacation_DataWithTextOnlyAsync(ByVal Data As String)
            ' Starts the same remote operation without blocking, passing Nothing as the user
            ' state.
            Me.SafexPaymentFromOtherLoacation_DataWithTextOnlyAsync(Data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SafexPaymentFromOtherLoacation_DataWithTextOnlyAsync(ByVal Data As String, ByVal userState As Object)
            ' Each of the three payment-text operations keeps its own callback field, so their
            ' completions never cross over into each other's events.
            If (Me.SafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted Is Nothing) Then
                Me.SafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted = AddressOf Me.OnSafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted
            End If
            ' Data is wrapped in a one-element array, because the remote operation declares
            ' exactly one parameter.
            Me.InvokeAsync("SafexPaymentFromOtherLoacation_DataWithTextOnly", New Object() {Data}, Me.SafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the first of the three payment-text operations.
        ''' </summary>
        Private Sub OnSafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The framework's completion data is copied into this operation's own event
                ' arguments type before the event is raised.
                RaiseEvent SafexPaymentFromOtherLoacation_DataWithTextOnlyCompleted(Me, New SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End(ByVal Data As String) As String
            ' This variant takes and returns the same kinds of values as the one above and differs
            ' only in the operation name sent. Choosing between the three payment-text functions
            ' therefore selects a different remote operation, not a different encoding of Data.
            Dim results() As Object = Me.Invoke("SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End", New Object() {Data})
            ' The first result element is cast to String. A non-string value from the service
            ' would make CType throw InvalidCastException here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndAsync(ByVal Data As String)
            ' Passes Nothing as the user state to the full asynchronous overload.
            Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndAsync(Data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndAsync(ByVal Data As String, ByVal userState As Object)
            ' The callback is created the first time this variant is started asynchronously.
            If (Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted Is Nothing) Then
                Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted = AddressOf Me.OnSafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted
            End If
            ' The operation name passed here must stay identical to the one in the blocking
            ' function directly above.
            Me.InvokeAsync("SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_End", New Object() {Data}, Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured when the call started, so a handler can touch UI controls
        ''' directly when the call was started from the UI thread.
        ''' </summary>
        Private Sub OnSafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the reply string is dropped.
            If (Not (Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState goes back to the handler exactly as the caller supplied it.
                RaiseEvent SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompleted(Me, New SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear(ByVal Data As String) As String
            ' This is the third payment-text variant. Like the other two, it sends Data unchanged
            ' and returns the reply string unchanged.
            Dim results() As Object = Me.Invoke("SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear", New Object() {Data})
            ' A reply with no value casts to a Nothing String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearAsync(ByVal Data As String)
            ' Short asynchronous overload with no user state.
            Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearAsync(Data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearAsync(ByVal Data As String, ByVal userState As Object)
            ' This variant's callback field is checked and filled on the first asynchronous call
            ' only.
            If (Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted Is Nothing) Then
                Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted = AddressOf Me.OnSafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted
            End If
            ' One-element argument array, matching the single Data parameter of the remote
            ' operation.
            Me.InvokeAsync("SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear", New Object() {Data}, Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for this variant's asynchronous calls.
        ''' </summary>
        Private Sub OnSafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted(ByVal arg As Object)
            ' The handler check keeps the event from firing when no one listens.
            If (Not (Me.SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are carried over, so a failed call still reaches the handler
                ' with its exception attached.
                RaiseEvent SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompleted(Me, New SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMailElection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMailElection(ByVal Subject As String, ByVal BodyText As String) As String
            ' Subject and BodyText are sent in that order as two text elements. Recipients and the
            ' sending itself are handled by the service, since neither appears in this request.
            Dim results() As Object = Me.Invoke("SendMailElection", New Object() {Subject, BodyText})
            ' The reply string is returned as it is. Its meaning, such as a status or message
            ' text, is set by the service.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMailElectionAsync(ByVal Subject As String, ByVal BodyText As String)
            ' Starts the mail request asynchronously without a user state.
            Me.SendMailElectionAsync(Subject, BodyText, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMailElectionAsync(ByVal Subject As String, ByVal BodyText As String, ByVal userState As Object)
            ' The callback is made on first use and reused for every later asynchronous mail
            ' request of this kind.
            If (Me.SendMailElectionOperationCompleted Is Nothing) Then
                Me.SendMailElectionOperationCompleted = AddressOf Me.OnSendMailElectionOperationCompleted
            End If
            ' Argument order, Subject then BodyText, must match the blocking SendMailElection.
            Me.InvokeAsync("SendMailElection", New Object() {Subject, BodyText}, Me.SendMailElectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's completion data into SendMailElectionCompletedEventArgs.
        ''' </summary>
        Private Sub OnSendMailElectionOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event means any send failure is lost.
            If (Not (Me.SendMailElectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed to handlers is this proxy instance.
                RaiseEvent SendMailElectionCompleted(Me, New SendMailElectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMailWithAtt_Centralized", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMailWithAtt_Centralized(ByVal Subject As String, ByVal BodyText As String, ByVal Attachement As String) As String
            ' Attachement is sent as text. This proxy reads no file and encodes nothing for it, so
            ' whatever the string holds must already be in the form the service expects.
            Dim results() As Object = Me.Invoke("SendMailWithAtt_Centralized", New Object() {Subject, BodyText, Attachement})
            ' The service's reply string comes back unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMailWithAtt_CentralizedAsync(ByVal Subject As String, ByVal BodyText As String, ByVal Attachement As String)
            ' Forwards all three mail arguments with Nothing as the user state.
            Me.SendMailWithAtt_CentralizedAsync(Subject, BodyText, Attachement, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMailWithAtt_CentralizedAsync(ByVal Subject As String, ByVal BodyText As String, ByVal Attachement As String, ByVal userState As Object)
            ' This callback field is separate from SendMailElection's, so the two mail operations
            ' raise separate events.
            If (Me.SendMailWithAtt_CentralizedOperationCompleted Is Nothing) Then
                Me.SendMailWithAtt_CentralizedOperationCompleted = AddressOf Me.OnSendMailWithAtt_CentralizedOperationCompleted
            End If
            ' Three arguments, in declared order, must match the blocking
            ' SendMailWithAtt_Centralized.
            Me.InvokeAsync("SendMailWithAtt_Centralized", New Object() {Subject, BodyText, Attachement}, Me.SendMailWithAtt_CentralizedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the attachment mail operation.
        ''' </summary>
        Private Sub OnSendMailWithAtt_CentralizedOperationCompleted(ByVal arg As Object)
            ' Nothing is raised if no handler is attached.
            If (Not (Me.SendMailWithAtt_CentralizedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the reply string inside Results, together with any
                ' error.
                RaiseEvent SendMailWithAtt_CentralizedCompleted(Me, New SendMailWithAtt_CentralizedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEcomOrder(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String) As System.Data.DataSet
            ' FromDate, ToDate and Filter are plain strings, so no date parsing or formatting
            ' happens here. The text the caller passes is sent unchanged and has to be in a form
            ' the service accepts. The orders come back as a DataSet rebuilt from the service's
            ' XML, so the tables it contains are set by the service.
            Dim results() As Object = Me.Invoke("GetEcomOrder", New Object() {RegNo, FromDate, ToDate, Filter})
            ' Index 0 holds the DataSet. A Nothing reply casts to Nothing, so callers should check
            ' it before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEcomOrderAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String)
            ' Starts the order query asynchronously without a user state.
            Me.GetEcomOrderAsync(RegNo, FromDate, ToDate, Filter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEcomOrderAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Filter As String, ByVal userState As Object)
            ' The callback for order queries is created once and then reused.
            If (Me.GetEcomOrderOperationCompleted Is Nothing) Then
                Me.GetEcomOrderOperationCompleted = AddressOf Me.OnGetEcomOrderOperationCompleted
            End If
            ' Same four strings in the same order as the blocking GetEcomOrder.
            Me.InvokeAsync("GetEcomOrder", New Object() {RegNo, FromDate, ToDate, Filter}, Me.GetEcomOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous order query ends.
        ''' </summary>
        Private Sub OnGetEcomOrderOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned DataSet is dropped.
            If (Not (Me.GetEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches the handler inside Results in the new event arguments.
                RaiseEvent GetEcomOrderCompleted(Me, New GetEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadStatusEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadStatusEcomOrder(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String) As String
            ' RegNo, OrderID and OperatorName are sent as text in that order. What the service
            ' records for the order is decided entirely on the server side.
            Dim results() As Object = Me.Invoke("UpdateDownloadStatusEcomOrder", New Object() {RegNo, OrderID, OperatorName})
            ' The reply string is returned unchanged, and the caller has to read it to know the
            ' outcome, because this method does not interpret it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadStatusEcomOrderAsync(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String)
            ' Short asynchronous form of the download-status update.
            Me.UpdateDownloadStatusEcomOrderAsync(RegNo, OrderID, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadStatusEcomOrderAsync(ByVal RegNo As String, ByVal OrderID As String, ByVal OperatorName As String, ByVal userState As Object)
            ' The callback is created on the first asynchronous status update.
            If (Me.UpdateDownloadStatusEcomOrderOperationCompleted Is Nothing) Then
                Me.UpdateDownloadStatusEcomOrderOperationCompleted = AddressOf Me.OnUpdateDownloadStatusEcomOrderOperationCompleted
            End If
            ' Argument order must match the blocking UpdateDownloadStatusEcomOrder.
            Me.InvokeAsync("UpdateDownloadStatusEcomOrder", New Object() {RegNo, OrderID, OperatorName}, Me.UpdateDownloadStatusEcomOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for asynchronous status updates.
        ''' </summary>
        Private Sub OnUpdateDownloadStatusEcomOrderOperationCompleted(ByVal arg As Object)
            ' No handler, no event.
            If (Not (Me.UpdateDownloadStatusEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is passed through, so a handler can tell a cancelled update from a
                ' failed one.
                RaiseEvent UpdateDownloadStatusEcomOrderCompleted(Me, New UpdateDownloadStatusEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckCompanyNameEcomOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCompanyNameEcomOrder(ByVal RegNo As String, ByVal CompanyName As String) As String
            ' Sends RegNo and CompanyName and returns the service's verdict as a string. This
            ' method does no comparison of its own.
            Dim results() As Object = Me.Invoke("CheckCompanyNameEcomOrder", New Object() {RegNo, CompanyName})
            ' The cast expects a String at index 0 of the result array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckCompanyNameEcomOrderAsync(ByVal RegNo As String, ByVal CompanyName As String)
            ' Forwards to the full overload with Nothing as the user state.
            Me.CheckCompanyNameEcomOrderAsync(RegNo, CompanyName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckCompanyNameEcomOrderAsync(ByVal RegNo As String, ByVal CompanyName As String, ByVal userState As Object)
            ' The callback field is filled on the first asynchronous check.
            If (Me.CheckCompanyNameEcomOrderOperationCompleted Is Nothing) Then
                Me.CheckCompanyNameEcomOrderOperationCompleted = AddressOf Me.OnCheckCompanyNameEcomOrderOperationCompleted
            End If
            ' Two arguments, in the same order as the blocking function.
            Me.InvokeAsync("CheckCompanyNameEcomOrder", New Object() {RegNo, CompanyName}, Me.CheckCompanyNameEcomOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the company-name check.
        ''' </summary>
        Private Sub OnCheckCompanyNameEcomOrderOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.CheckCompanyNameEcomOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string travels to the handler inside the event arguments.
                RaiseEvent CheckCompanyNameEcomOrderCompleted(Me, New CheckCompanyNameEcomOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetOrderDatabaseName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetOrderDatabaseName(ByVal RegNo As String) As String
            ' Sends only RegNo and returns the single string the service gives back for it.
            Dim results() As Object = Me.Invoke("asGetOrderDatabaseName", New Object() {RegNo})
            ' A Nothing reply stays Nothing after the cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asGetOrderDatabaseNameAsync(ByVal RegNo As String)
            ' Asynchronous form without a user state.
            Me.asGetOrderDatabaseNameAsync(RegNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asGetOrderDatabaseNameAsync(ByVal RegNo As String, ByVal userState As Object)
            ' The delegate is created once per proxy for this operation.
            If (Me.asGetOrderDatabaseNameOperationCompleted Is Nothing) Then
                Me.asGetOrderDatabaseNameOperationCompleted = AddressOf Me.OnasGetOrderDatabaseNameOperationCompleted
            End If
            ' One-element array, because the remote operation takes just RegNo.
            Me.InvokeAsync("asGetOrderDatabaseName", New Object() {RegNo}, Me.asGetOrderDatabaseNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the database-name lookup.
        ''' </summary>
        Private Sub OnasGetOrderDatabaseNameOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event drops the looked-up name.
            If (Not (Me.asGetOrderDatabaseNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The name is inside Results in the event arguments, next to any error.
                RaiseEvent asGetOrderDatabaseNameCompleted(Me, New asGetOrderDatabaseNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineReceipt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineReceipt(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String) As System.Data.DataSet
            ' FromDate and ToDate are sent as given, with no conversion, and the receipts come
            ' back as a DataSet whose tables are defined by the service.
            Dim results() As Object = Me.Invoke("GetOnlineReceipt", New Object() {RegNo, FromDate, ToDate})
            ' A missing DataSet in the reply casts to Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineReceiptAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String)
            ' Starts the receipt query asynchronously without a user state.
            Me.GetOnlineReceiptAsync(RegNo, FromDate, ToDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineReceiptAsync(ByVal RegNo As String, ByVal FromDate As String, ByVal ToDate As String, ByVal userState As Object)
            ' The callback is created on the first asynchronous receipt query.
            If (Me.GetOnlineReceiptOperationCompleted Is Nothing) Then
                Me.GetOnlineReceiptOperationCompleted = AddressOf Me.OnGetOnlineReceiptOperationCompleted
            End If
            ' Same three strings in the same order as the blocking GetOnlineReceipt.
            Me.InvokeAsync("GetOnlineReceipt", New Object() {RegNo, FromDate, ToDate}, Me.GetOnlineReceiptOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous receipt query finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OnGetOnlineReceiptOperationCompleted(ByVal arg As Object)
            ' Without a handler, the DataSet from the service is discarded.
            If (Not (Me.GetOnlineReceiptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The receipts reach the handler inside Results in the event arguments.
                RaiseEvent GetOnlineReceiptCompleted(Me, New GetOnlineReceiptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletedDownloadedOnlineReceipt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletedDownloadedOnlineReceipt(ByVal RegNo As String, ByVal Mno As String) As String
            ' RegNo and Mno are sent as text. What gets removed and which receipts count as
            ' downloaded are decided by the service, and the reply string reports its result.
            Dim results() As Object = Me.Invoke("DeletedDownloadedOnlineReceipt", New Object() {RegNo, Mno})
            ' The first result element is returned as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeletedDownloadedOnlineReceiptAsync(ByVal RegNo As String, ByVal Mno As String)
            ' Forwards to the full overload with Nothing as the user state.
            Me.DeletedDownloadedOnlineReceiptAsync(RegNo, Mno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeletedDownloadedOnlineReceiptAsync(ByVal RegNo As String, ByVal Mno As String, ByVal userState As Object)
            ' The callback field for this operation is filled on its first asynchronous call.
            If (Me.DeletedDownloadedOnlineReceiptOperationCompleted Is Nothing) Then
                Me.DeletedDownloadedOnlineReceiptOperationCompleted = AddressOf Me.OnDeletedDownloadedOnlineReceiptOperationCompleted
            End If
            ' The operation name must match the blocking DeletedDownloadedOnlineReceipt, and the
            ' two arguments keep its order.
            Me.InvokeAsync("DeletedDownloadedOnlineReceipt", New Object() {RegNo, Mno}, Me.DeletedDownloadedOnlineReceiptOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
