' Exposes a set of remote SOAP operations as client calls: uploading a GST file as bytes, saving
' Gstr2 data, looking up firm and licence details, reading size information, uploading orders, and
' several table-detail auto-refresh queries. Each operation appears three ways: a blocking
' function that passes its arguments to the base class Invoke and casts the first result, an async
' overload that supplies Nothing as the user state, and a full async overload that starts
' InvokeAsync with a completion delegate. That delegate is created on first use and kept in a
' per-operation field, so later calls reuse it. When a call finishes, the matching private handler
' wraps the base class result in a typed event args object and raises the operation's completed
' event, but only if a handler is attached.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmUploadGSTFileToWeb", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmUploadGSTFileToWeb(ByVal fileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal fileByte() As Byte, ByVal licNo As String) As String
            ' Invoke blocks until the response arrives. It finds the SOAP metadata through the
            ' method name given as its first argument, so that string must stay identical to this
            ' function's name. The array must list the arguments in the same order as the
            ' parameters, because they are serialized by position under the parameter names. A
            ' SOAP fault or transport failure is thrown here as an exception, not returned. The
            ' byte array goes out as base64 text because of the XmlElement attribute on fileByte.
            Dim results() As Object = Me.Invoke("dmUploadGSTFileToWeb", New Object() {fileName, fileByte, licNo})
            ' results holds the return value first, followed by any out parameters. This operation
            ' has none, so only index 0 is read and cast to the declared type.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub dmUploadGSTFileToWebAsync(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String)
            ' Supplying Nothing leaves the call with no token that CancelAsync could use to single
            ' it out. The completed event then reports Nothing as its user state.
            Me.dmUploadGSTFileToWebAsync(fileName, fileByte, licNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub dmUploadGSTFileToWebAsync(ByVal fileName As String, ByVal fileByte() As Byte, ByVal licNo As String, ByVal userState As Object)
            ' The completion delegate is built only on the first async call and then reused. Every
            ' async call of this operation therefore reports through the same private handler, and
            ' no new delegate is allocated per call.
            If (Me.dmUploadGSTFileToWebOperationCompleted Is Nothing) Then
                Me.dmUploadGSTFileToWebOperationCompleted = AddressOf Me.OndmUploadGSTFileToWebOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class captures the current synchronization
            ' context, so the handler below runs on the starting thread where one exists, such as
            ' a UI thread. userState travels through unchanged and comes back in the event args,
            ' which lets a caller match overlapping calls to their results. The base class rejects
            ' a non-Nothing userState that is already in use by a call still in flight.
            Me.InvokeAsync("dmUploadGSTFileToWeb", New Object() {fileName, fileByte, licNo}, Me.dmUploadGSTFileToWebOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the object the base class posts back: an InvokeCompletedEventArgs carrying the
        ''' results array, any error, the cancelled flag and the user state.
        ''' </summary>
        Private Sub OndmUploadGSTFileToWebOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is subscribed. In that case
            ' the finished call's result, including any error, is discarded without being reported
            ' anywhere.
            If (Not (Me.dmUploadGSTFileToWebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are handed on exactly as received. A failed or
                ' cancelled call still raises this event, so a subscriber has to check Error and
                ' Cancelled before trusting the result.
                RaiseEvent dmUploadGSTFileToWebCompleted(Me, New dmUploadGSTFileToWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/dmSaveGstr2Data", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dmSaveGstr2Data(ByVal licno As String) As String
            ' Only the licence string is sent, and the service's reply comes back as a single
            ' string in results(0). Any interpretation of that text is left to the caller.
            Dim results() As Object = Me.Invoke("dmSaveGstr2Data", New Object() {licno})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub dmSaveGstr2DataAsync(ByVal licno As String)
            ' Forwards to the full overload with no user state, so results of overlapping calls
            ' can only be told apart by order of arrival.
            Me.dmSaveGstr2DataAsync(licno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub dmSaveGstr2DataAsync(ByVal licno As String, ByVal userState As Object)
            ' Lazy creation of the shared completion delegate, done the same way as for the GST
            ' upload.
            If (Me.dmSaveGstr2DataOperationCompleted Is Nothing) Then
                Me.dmSaveGstr2DataOperationCompleted = AddressOf Me.OndmSaveGstr2DataOperationCompleted
            End If
            ' The argument array holds just the licence string, matching the single parameter of
            ' the synchronous function.
            Me.InvokeAsync("dmSaveGstr2Data", New Object() {licno}, Me.dmSaveGstr2DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the captured synchronization context once the remote save has finished or
        ''' failed.
        ''' </summary>
        Private Sub OndmSaveGstr2DataOperationCompleted(ByVal arg As Object)
            ' When nobody is subscribed, the outcome of the save is silently dropped.
            If (Not (Me.dmSaveGstr2DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on, so a failed save is visible only through the
                ' event args.
                RaiseEvent dmSaveGstr2DataCompleted(Me, New dmSaveGstr2DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/asGetDetailsOfFirmByUniqueNoTag", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asGetDetailsOfFirmByUniqueNoTag(ByVal asServiceType As Integer, ByVal ValueToCheck As String) As System.Data.DataTable
            ' The integer is sent first and the string second, following the parameter order.
            ' Swapping them in the array would place each value under the wrong element name in
            ' the request.
            Dim results() As Object = Me.Invoke("asGetDetailsOfFirmByUniqueNoTag", New Object() {asServiceType, ValueToCheck})
            ' The DataTable is read back from the schema and rows carried in the reply, so its
            ' columns are whatever the service sends. This method does not check them.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asGetDetailsOfFirmByUniqueNoTagAsync(ByVal asServiceType As Integer, ByVal ValueToCheck As String)
            ' Convenience overload; the lookup result can only be tied back to its request by
            ' order of arrival.
            Me.asGetDetailsOfFirmByUniqueNoTagAsync(asServiceType, ValueToCheck, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asGetDetailsOfFirmByUniqueNoTagAsync(ByVal asServiceType As Integer, ByVal ValueToCheck As String, ByVal userState As Object)
            ' The handler delegate for this lookup is created once and shared by every later async
            ' lookup.
            If (Me.asGetDetailsOfFirmByUniqueNoTagOperationCompleted Is Nothing) Then
                Me.asGetDetailsOfFirmByUniqueNoTagOperationCompleted = AddressOf Me.OnasGetDetailsOfFirmByUniqueNoTagOperationCompleted
            End If
            ' asServiceType is boxed into the Object array alongside ValueToCheck. The serializer
            ' writes it as an integer element because the parameter is declared Integer.
            Me.InvokeAsync("asGetDetailsOfFirmByUniqueNoTag", New Object() {asServiceType, ValueToCheck}, Me.asGetDetailsOfFirmByUniqueNoTagOperationCompleted, userState)
        End Sub
        
        Private Sub OnasGetDetailsOfFirmByUniqueNoTagOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the returned table is thrown away.
            If (Not (Me.asGetDetailsOfFirmByUniqueNoTagCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw results array, and the DataTable sits at its
                ' first position.
                RaiseEvent asGetDetailsOfFirmByUniqueNoTagCompleted(Me, New asGetDetailsOfFirmByUniqueNoTagCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/pmsGetSizeInformationForCloud", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsGetSizeInformationForCloud(ByVal licNo As String) As Object()
            ' Only the licence string is sent; the reply carries an array rather than a single
            ' value.
            Dim results() As Object = Me.Invoke("pmsGetSizeInformationForCloud", New Object() {licNo})
            ' The return is cast to an Object array, so the element types depend on how the
            ' serializer reads the reply. Callers must cast each element themselves.
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsGetSizeInformationForCloudAsync(ByVal licNo As String)
            ' Delegates with Nothing as user state, like the other short async overloads.
            Me.pmsGetSizeInformationForCloudAsync(licNo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsGetSizeInformationForCloudAsync(ByVal licNo As String, ByVal userState As Object)
            ' Sets up the reusable completion delegate for the size query on first use.
            If (Me.pmsGetSizeInformationForCloudOperationCompleted Is Nothing) Then
                Me.pmsGetSizeInformationForCloudOperationCompleted = AddressOf Me.OnpmsGetSizeInformationForCloudOperationCompleted
            End If
            ' Starts the size query without blocking. The result array arrives later through the
            ' completed event.
            Me.InvokeAsync("pmsGetSizeInformationForCloud", New Object() {licNo}, Me.pmsGetSizeInformationForCloudOperationCompleted, userState)
        End Sub
        
        Private Sub OnpmsGetSizeInformationForCloudOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the size information is never delivered.
            If (Not (Me.pmsGetSizeInformationForCloudCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Object array result stays inside invokeArgs.Results and is passed on
                ' unchanged.
                RaiseEvent pmsGetSizeInformationForCloudCompleted(Me, New pmsGetSizeInformationForCloudCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadOrderToXMLWithBatchAndTaxdiscountScheme", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadOrderToXMLWithBatchAndTaxdiscountScheme(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer) As String
            ' Both order strings and the integer flag are passed through untouched. This method
            ' does no checking or formatting of orddetail or orddetail_, so their content must
            ' already be in the shape the service parses.
            Dim results() As Object = Me.Invoke("mpUploadOrderToXMLWithBatchAndTaxdiscountScheme", New Object() {licno, orddetail, orddetail_, calonscheme})
            ' The service's answer to the upload is returned as plain text. Success or failure
            ' must be read from that text unless a fault was thrown above.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer)
            ' Forwards with no user state, so concurrent order uploads cannot be cancelled
            ' individually.
            Me.mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeAsync(licno, orddetail, orddetail_, calonscheme, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer, ByVal userState As Object)
            ' The completion delegate for order uploads is assigned once and reused afterwards.
            If (Me.mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted Is Nothing) Then
                Me.mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted = AddressOf Me.OnmpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted
            End If
            ' The argument array repeats the synchronous call's order: licence, the two detail
            ' strings, then the integer.
            Me.InvokeAsync("mpUploadOrderToXMLWithBatchAndTaxdiscountScheme", New Object() {licno, orddetail, orddetail_, calonscheme}, Me.mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted(ByVal arg As Object)
            ' If nothing listens, the upload still happens remotely but its reply is lost.
            If (Not (Me.mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any transport or SOAP error is carried in the args rather than thrown on this
                ' thread.
                RaiseEvent mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompleted(Me, New mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer) As String
            ' Has the same argument shape as the preceding order upload but calls a separately
            ' named remote operation. The operation name string alone decides which server method
            ' runs, so the two must not be confused.
            Dim results() As Object = Me.Invoke("mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme", New Object() {licno, orddetail, orddetail_, calonscheme})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer)
            ' Supplies Nothing as the user state for the P order upload.
            Me.mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeAsync(licno, orddetail, orddetail_, calonscheme, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeAsync(ByVal licno As String, ByVal orddetail As String, ByVal orddetail_ As String, ByVal calonscheme As Integer, ByVal userState As Object)
            ' Lazy one-time creation of this operation's completion delegate.
            If (Me.mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted Is Nothing) Then
                Me.mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted = AddressOf Me.OnmpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted
            End If
            ' Uses the same argument layout as the synchronous P order function.
            Me.InvokeAsync("mpUploadPOrderToXMLWithBatchAndTaxdiscountScheme", New Object() {licno, orddetail, orddetail_, calonscheme}, Me.mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted(ByVal arg As Object)
            ' The guard skips raising the event when no handler is attached.
            If (Not (Me.mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base class result in this operation's own event args type.
                RaiseEvent mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompleted(Me, New mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsMasterAutoRefresh", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsMasterAutoRefresh(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
            ' In this Master variant, filename precedes tablename. moddatetime is sent as text, so
            ' its format is whatever the caller builds; no date conversion happens here.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsMasterAutoRefresh", New Object() {licno, filename, tablename, moddatetime, stind})
            ' The table details come back as one string, and any parsing of it is the caller's
            ' job.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsMasterAutoRefreshAsync(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer)
            ' Forwards all five values in the same order, adding Nothing as user state.
            Me.mpReturnTableDetailsMasterAutoRefreshAsync(licno, filename, tablename, moddatetime, stind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsMasterAutoRefreshAsync(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer, ByVal userState As Object)
            ' Creates the shared completion delegate for the Master auto-refresh on first use.
            If (Me.mpReturnTableDetailsMasterAutoRefreshOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsMasterAutoRefreshOperationCompleted = AddressOf Me.OnmpReturnTableDetailsMasterAutoRefreshOperationCompleted
            End If
            ' The order of this array must mirror the synchronous call: filename before tablename.
            Me.InvokeAsync("mpReturnTableDetailsMasterAutoRefresh", New Object() {licno, filename, tablename, moddatetime, stind}, Me.mpReturnTableDetailsMasterAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsMasterAutoRefreshOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the refreshed data is dropped.
            If (Not (Me.mpReturnTableDetailsMasterAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result stays in the results array inside the event args.
                RaiseEvent mpReturnTableDetailsMasterAutoRefreshCompleted(Me, New mpReturnTableDetailsMasterAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsTransactionAutoRefresh", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsTransactionAutoRefresh(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
            ' Here tablename comes before filename, unlike the Master variant. The array follows
            ' this method's own signature, so callers switching between the two must watch the
            ' argument order.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsTransactionAutoRefresh", New Object() {licno, tablename, filename, moddatetime, stind})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsTransactionAutoRefreshAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer)
            ' Keeps the tablename-then-filename order when forwarding.
            Me.mpReturnTableDetailsTransactionAutoRefreshAsync(licno, tablename, filename, moddatetime, stind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsTransactionAutoRefreshAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer, ByVal userState As Object)
            ' One-time delegate setup for the Transaction auto-refresh.
            If (Me.mpReturnTableDetailsTransactionAutoRefreshOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsTransactionAutoRefreshOperationCompleted = AddressOf Me.OnmpReturnTableDetailsTransactionAutoRefreshOperationCompleted
            End If
            ' Sends tablename before filename, matching this operation's signature rather than the
            ' Master one.
            Me.InvokeAsync("mpReturnTableDetailsTransactionAutoRefresh", New Object() {licno, tablename, filename, moddatetime, stind}, Me.mpReturnTableDetailsTransactionAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsTransactionAutoRefreshOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler exists.
            If (Not (Me.mpReturnTableDetailsTransactionAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded so the subscriber can tell a failed refresh
                ' from an empty one.
                RaiseEvent mpReturnTableDetailsTransactionAutoRefreshCompleted(Me, New mpReturnTableDetailsTransactionAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsOthMasterAutoRefresh", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsOthMasterAutoRefresh(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
            ' Uses the filename-then-tablename order, like the Master variant, with moddatetime
            ' passed through as text.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsOthMasterAutoRefresh", New Object() {licno, filename, tablename, moddatetime, stind})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsOthMasterAutoRefreshAsync(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer)
            ' Forwards with Nothing as user state.
            Me.mpReturnTableDetailsOthMasterAutoRefreshAsync(licno, filename, tablename, moddatetime, stind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsOthMasterAutoRefreshAsync(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer, ByVal userState As Object)
            ' The completion delegate for this refresh is created once and reused.
            If (Me.mpReturnTableDetailsOthMasterAutoRefreshOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsOthMasterAutoRefreshOperationCompleted = AddressOf Me.OnmpReturnTableDetailsOthMasterAutoRefreshOperationCompleted
            End If
            ' The array order matches the synchronous OthMaster call exactly.
            Me.InvokeAsync("mpReturnTableDetailsOthMasterAutoRefresh", New Object() {licno, filename, tablename, moddatetime, stind}, Me.mpReturnTableDetailsOthMasterAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsOthMasterAutoRefreshOperationCompleted(ByVal arg As Object)
            ' No subscriber means the result is discarded.
            If (Not (Me.mpReturnTableDetailsOthMasterAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results go to this operation's typed event args.
                RaiseEvent mpReturnTableDetailsOthMasterAutoRefreshCompleted(Me, New mpReturnTableDetailsOthMasterAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsMasterAutoRefresh1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsMasterAutoRefresh1(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
            ' Has the same parameter shape and order as mpReturnTableDetailsMasterAutoRefresh, but
            ' names a distinct remote operation through the trailing 1.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsMasterAutoRefresh1", New Object() {licno, filename, tablename, moddatetime, stind})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsMasterAutoRefresh1Async(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer)
            ' Forwards with Nothing as user state, keeping filename before tablename.
            Me.mpReturnTableDetailsMasterAutoRefresh1Async(licno, filename, tablename, moddatetime, stind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsMasterAutoRefresh1Async(ByVal licno As String, ByVal filename As String, ByVal tablename As String, ByVal moddatetime As String, ByVal stind As Integer, ByVal userState As Object)
            ' One-time delegate creation for the Master1 refresh.
            If (Me.mpReturnTableDetailsMasterAutoRefresh1OperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsMasterAutoRefresh1OperationCompleted = AddressOf Me.OnmpReturnTableDetailsMasterAutoRefresh1OperationCompleted
            End If
            ' The operation name string must keep the trailing 1, or the older Master operation
            ' would be called instead.
            Me.InvokeAsync("mpReturnTableDetailsMasterAutoRefresh1", New Object() {licno, filename, tablename, moddatetime, stind}, Me.mpReturnTableDetailsMasterAutoRefresh1OperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsMasterAutoRefresh1OperationCompleted(ByVal arg As Object)
            ' The same subscriber guard as the other handlers.
            If (Not (Me.mpReturnTableDetailsMasterAutoRefresh1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the results, error, cancel flag and user state on unchanged.
                RaiseEvent mpReturnTableDetailsMasterAutoRefresh1Completed(Me, New mpReturnTableDetailsMasterAutoRefresh1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsTransactionAutoRefresh1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsTransactionAutoRefresh1(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer) As String
            ' Follows the Transaction variant's order, tablename before filename, but calls the
            ' separately named operation ending in 1.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsTransactionAutoRefresh1", New Object() {licno, tablename, filename, moddatetime, stind})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsTransactionAutoRefresh1Async(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer)
            ' Keeps the tablename-then-filename order when forwarding.
            Me.mpReturnTableDetailsTransactionAutoRefresh1Async(licno, tablename, filename, moddatetime, stind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsTransactionAutoRefresh1Async(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal moddatetime As String, ByVal stind As Integer, ByVal userState As Object)
            ' Delegate creation happens only on the first async call.
            If (Me.mpReturnTableDetailsTransactionAutoRefresh1OperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsTransactionAutoRefresh1OperationCompleted = AddressOf Me.OnmpReturnTableDetailsTransactionAutoRefresh1OperationCompleted
            End If
            ' The argument order and the name string both have to match this Transaction1
            ' signature.
            Me.InvokeAsync("mpReturnTableDetailsTransactionAutoRefresh1", New Object() {licno, tablename, filename, moddatetime, stind}, Me.mpReturnTableDetailsTransactionAutoRefresh1OperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsTransactionAutoRefresh1OperationCompleted(ByVal arg As Object)
            ' A result arriving with no handler attached is lost.
            If (Not (Me.mpReturnTableDetailsTransactionAutoRefresh1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The failure details, if any, travel in the event args.
                RaiseEvent mpReturnTableDetailsTransactionAutoRefresh1Completed(Me, New mpReturnTableDetailsTransactionAutoRefresh1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpReturnTableDetailsTransactionDetailAutoRefresh", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpReturnTableDetailsTransactionDetailAutoRefresh(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal column As String, ByVal colval As String) As String
            ' No moddatetime is sent here. stind is fourth, followed by column and colval, which
            ' are passed as plain strings and used by the service to select the detail rows.
            Dim results() As Object = Me.Invoke("mpReturnTableDetailsTransactionDetailAutoRefresh", New Object() {licno, tablename, filename, stind, column, colval})
            ' The detail rows come back serialized in a single string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsTransactionDetailAutoRefreshAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal column As String, ByVal colval As String)
            ' Forwards all six values in order, adding Nothing as user state.
            Me.mpReturnTableDetailsTransactionDetailAutoRefreshAsync(licno, tablename, filename, stind, column, colval, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpReturnTableDetailsTransactionDetailAutoRefreshAsync(ByVal licno As String, ByVal tablename As String, ByVal filename As String, ByVal stind As Integer, ByVal column As String, ByVal colval As String, ByVal userState As Object)
            ' Builds this operation's completion delegate once and reuses it.
            If (Me.mpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted Is Nothing) Then
                Me.mpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted = AddressOf Me.OnmpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted
            End If
            ' The array must keep stind between filename and column, just as the parameters are
            ' declared.
            Me.InvokeAsync("mpReturnTableDetailsTransactionDetailAutoRefresh", New Object() {licno, tablename, filename, stind, column, colval}, Me.mpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed.
            If (Not (Me.mpReturnTableDetailsTransactionDetailAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in this operation's own event args type.
                RaiseEvent mpReturnTableDetailsTransactionDetailAutoRefreshCompleted(Me, New mpReturnTableDetailsTransactionDetailAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/pmsGetLicInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsGetLicInformation(ByVal mobileno As String, ByVal emailid As String) As System.Data.DataTable
            ' Sends the mobile number and email address as two strings, in that order. Neither
            ' value is validated or normalized before sending.
            Dim results() As Object = Me.Invoke("pmsGetLicInformation", New Object() {mobileno, emailid})
            ' The licence details come back as a DataTable built from the reply's schema and rows.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsGetLicInformationAsync(ByVal mobileno As String, ByVal emailid As String)
            ' Forwards with Nothing as user state.
            Me.pmsGetLicInformationAsync(mobileno, emailid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsGetLicInformationAsync(ByVal mobileno As String, ByVal emailid As String, ByVal userState As Object)
            ' The completion delegate for the licence lookup is created once.
            If (Me.pmsGetLicInformationOperationCompleted Is Nothing) Then
                Me.pmsGetLicInformationOperationCompleted = AddressOf Me.OnpmsGetLicInformationOperationCompleted
            End If
            ' The argument order matches the synchronous lookup: mobile number, then email.
            Me.InvokeAsync("pmsGetLicInformation", New Object() {mobileno, emailid}, Me.pmsGetLicInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnpmsGetLicInformationOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the looked-up table is discarded.
            If (Not (Me.pmsGetLicInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataTable stays at the first position of the forwarded results array.
                RaiseEvent pmsGetLicInformationCompleted(Me, New pmsGetLicInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
