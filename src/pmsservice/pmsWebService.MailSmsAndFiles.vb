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
        ''' Receives the outcome of an asynchronous mpUpdateExtraInfoLic call once the operation
        ''' started through InvokeAsync with this delegate finishes. The protocol's async machinery
        ''' posts it to the synchronization context captured when the call began, so on a WinForms
        ''' UI thread the event handler runs on that same thread and can touch controls directly.
        ''' </summary>
        Private Sub OnmpUpdateExtraInfoLicOperationCompleted(ByVal arg As Object)
            ' mpUpdateExtraInfoLicCompletedEvent is the hidden backing delegate VB creates for the
            ' event. When no handler is attached it is Nothing, and the outcome is dropped without
            ' building event args, so a handler attached after the call has finished never sees
            ' that result.
            If (Not (Me.mpUpdateExtraInfoLicCompletedEvent) Is Nothing) Then
                ' The argument arrives typed as Object because the callback is a
                ' SendOrPostCallback. The base class passes an InvokeCompletedEventArgs here, and
                ' that object carries the results array, the error, the cancel flag and the
                ' caller's state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the decoded return values and is only meaningful when Error is
                ' Nothing and Cancelled is False, so handlers should check those two first.
                ' UserState is the object given when the call was started, which lets one handler
                ' tell overlapping calls apart.
                RaiseEvent mpUpdateExtraInfoLicCompleted(Me, New mpUpdateExtraInfoLicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the first string goes out as the SOAPAction header,
        ''' and the seven arguments are written as child elements named after these parameters
        ''' inside one element named after the operation, in the tempuri namespace. Renaming a
        ''' parameter here changes the element name the server has to match.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUpdateExtraInfoMobEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUpdateExtraInfoMobEmail(ByVal mobile As String, ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
            ' Invoke finds this method's serialization metadata by the string name, so the string
            ' must stay equal to this function's own name. The array must list the values in
            ' declared parameter order. The call blocks until the response arrives or Timeout
            ' expires, and a SOAP fault from the server is thrown as a SoapException.
            Dim results() As Object = Me.Invoke("mpUpdateExtraInfoMobEmail", New Object() {mobile, emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink})
            ' results(0) is the operation's single return value. Other entries would hold ByRef or
            ' out values, and this operation has none.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the call with Nothing as userState. Nothing is not
        ''' tracked as a key, so several such calls can be pending at once, but their completions
        ''' cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub mpUpdateExtraInfoMobEmailAsync(ByVal mobile As String, ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String)
            ' Forwards every argument unchanged, so the wire message matches the one the
            ' synchronous function sends.
            Me.mpUpdateExtraInfoMobEmailAsync(mobile, emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking and returns at once. The string result is reported
        ''' later through mpUpdateExtraInfoMobEmailCompleted, raised from the callback below.
        ''' </summary>
        Public Overloads Sub mpUpdateExtraInfoMobEmailAsync(ByVal mobile As String, ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String, ByVal userState As Object)
            ' The completion delegate is created lazily and cached in a field, so every later call
            ' reuses the same callback instance instead of allocating a new one.
            If (Me.mpUpdateExtraInfoMobEmailOperationCompleted Is Nothing) Then
                Me.mpUpdateExtraInfoMobEmailOperationCompleted = AddressOf Me.OnmpUpdateExtraInfoMobEmailOperationCompleted
            End If
            ' A non-Nothing userState that is already in use by a pending call on this proxy makes
            ' InvokeAsync throw ArgumentException. Each concurrent call therefore needs its own
            ' state object.
            Me.InvokeAsync("mpUpdateExtraInfoMobEmail", New Object() {mobile, emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink}, Me.mpUpdateExtraInfoMobEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous mpUpdateExtraInfoMobEmail call ends, whether it succeeded,
        ''' failed or was cancelled. It repackages the base class's args into the operation-specific
        ''' args type.
        ''' </summary>
        Private Overloads Sub OnmpUpdateExtraInfoMobEmailOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is subscribed to mpUpdateExtraInfoMobEmailCompleted.
            If (Not (Me.mpUpdateExtraInfoMobEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged, so a server
                ' fault appears in Error rather than being thrown on this thread.
                RaiseEvent mpUpdateExtraInfoMobEmailCompleted(Me, New mpUpdateExtraInfoMobEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SendMail takes three strings. Subject and Matter keep their capital letters in the XML
        ''' element names, and XML names are case-sensitive, so the server must expect exactly these
        ''' names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMail(ByVal email As String, ByVal Subject As String, ByVal Matter As String) As String
            ' Example: email "a@b", Subject "Hi", Matter "Text" become three child elements in
            ' that order inside the SendMail request element. Swapping Subject and Matter here
            ' would still compile, because both are strings, yet would send each value under the
            ' wrong name.
            Dim results() As Object = Me.Invoke("SendMail", New Object() {email, Subject, Matter})
            ' The response string is returned as the server sent it; this client does not
            ' interpret it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload with no userState; it delegates to the four-argument form with Nothing.
        ''' </summary>
        Public Overloads Sub SendMailAsync(ByVal email As String, ByVal Subject As String, ByVal Matter As String)
            Me.SendMailAsync(email, Subject, Matter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous SendMail. It reuses the cached OnSendMailOperationCompleted delegate, and
        ''' the outcome is delivered through the SendMailCompleted event.
        ''' </summary>
        Public Overloads Sub SendMailAsync(ByVal email As String, ByVal Subject As String, ByVal Matter As String, ByVal userState As Object)
            If (Me.SendMailOperationCompleted Is Nothing) Then
                Me.SendMailOperationCompleted = AddressOf Me.OnSendMailOperationCompleted
            End If
            ' The argument array order must match the synchronous SendMail signature, because both
            ' paths serialize through the same method metadata looked up by the name "SendMail".
            Me.InvokeAsync("SendMail", New Object() {email, Subject, Matter}, Me.SendMailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for SendMail. It builds SendMailCompletedEventArgs only when someone
        ''' is listening.
        ''' </summary>
        Private Overloads Sub OnSendMailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any transport or SOAP failure. Reading the result when Error is
                ' set is not meaningful, so handlers check Error first.
                RaiseEvent SendMailCompleted(Me, New SendMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' mpSendSMS sends two string elements, mobile and smstext. No length or format check
        ''' happens on this side, so the values reach the server exactly as passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpSendSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpSendSMS(ByVal mobile As String, ByVal smstext As String) As String
            ' Blocking call; the thread waits for the server's reply or for Timeout.
            Dim results() As Object = Me.Invoke("mpSendSMS", New Object() {mobile, smstext})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts mpSendSMS asynchronously with no state object.
        ''' </summary>
        Public Overloads Sub mpSendSMSAsync(ByVal mobile As String, ByVal smstext As String)
            Me.mpSendSMSAsync(mobile, smstext, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous mpSendSMS; completion is reported through mpSendSMSCompleted on the
        ''' captured synchronization context.
        ''' </summary>
        Public Overloads Sub mpSendSMSAsync(ByVal mobile As String, ByVal smstext As String, ByVal userState As Object)
            If (Me.mpSendSMSOperationCompleted Is Nothing) Then
                Me.mpSendSMSOperationCompleted = AddressOf Me.OnmpSendSMSOperationCompleted
            End If
            ' The two values are serialized in the same order as in the synchronous mpSendSMS.
            Me.InvokeAsync("mpSendSMS", New Object() {mobile, smstext}, Me.mpSendSMSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for mpSendSMS; it does nothing when mpSendSMSCompleted has no subscribers.
        ''' </summary>
        Private Overloads Sub OnmpSendSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpSendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpSendSMSCompleted(Me, New mpSendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' mpSendSMSAll mixes types: sendadmin is written as an xsd:int element, so the value 1
        ''' travels as the text 1, while mobile, smstext and adminmobpath travel as strings. No
        ''' value of sendadmin is checked or mapped on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpSendSMSAll", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpSendSMSAll(ByVal mobile As String, ByVal smstext As String, ByVal sendadmin As Integer, ByVal adminmobpath As String) As String
            ' The Integer is boxed into the Object array; XmlSerializer writes it using the
            ' Integer type declared on this function's parameter.
            Dim results() As Object = Me.Invoke("mpSendSMSAll", New Object() {mobile, smstext, sendadmin, adminmobpath})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same as the overload below with Nothing for userState.
        ''' </summary>
        Public Overloads Sub mpSendSMSAllAsync(ByVal mobile As String, ByVal smstext As String, ByVal sendadmin As Integer, ByVal adminmobpath As String)
            Me.mpSendSMSAllAsync(mobile, smstext, sendadmin, adminmobpath, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous mpSendSMSAll. The callback delegate is created on first use and kept for
        ''' later calls.
        ''' </summary>
        Public Overloads Sub mpSendSMSAllAsync(ByVal mobile As String, ByVal smstext As String, ByVal sendadmin As Integer, ByVal adminmobpath As String, ByVal userState As Object)
            If (Me.mpSendSMSAllOperationCompleted Is Nothing) Then
                Me.mpSendSMSAllOperationCompleted = AddressOf Me.OnmpSendSMSAllOperationCompleted
            End If
            ' Argument order matches the four parameters of mpSendSMSAll; reordering the two
            ' string values after sendadmin would still compile but send them under the wrong
            ' element names.
            Me.InvokeAsync("mpSendSMSAll", New Object() {mobile, smstext, sendadmin, adminmobpath}, Me.mpSendSMSAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises mpSendSMSAllCompleted with the base class's results, error, cancel flag and
        ''' state.
        ''' </summary>
        Private Overloads Sub OnmpSendSMSAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpSendSMSAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpSendSMSAllCompleted(Me, New mpSendSMSAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' mpOpActiveAndOtpStatus sends username and constr as two plain string elements and
        ''' returns the server's string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpOpActiveAndOtpStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpOpActiveAndOtpStatus(ByVal username As String, ByVal constr As String) As String
            ' Both values are passed through unchanged; any meaning of constr is decided by the
            ' server.
            Dim results() As Object = Me.Invoke("mpOpActiveAndOtpStatus", New Object() {username, constr})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts mpOpActiveAndOtpStatus without a state object.
        ''' </summary>
        Public Overloads Sub mpOpActiveAndOtpStatusAsync(ByVal username As String, ByVal constr As String)
            Me.mpOpActiveAndOtpStatusAsync(username, constr, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; completion arrives through mpOpActiveAndOtpStatusCompleted.
        ''' </summary>
        Public Overloads Sub mpOpActiveAndOtpStatusAsync(ByVal username As String, ByVal constr As String, ByVal userState As Object)
            If (Me.mpOpActiveAndOtpStatusOperationCompleted Is Nothing) Then
                Me.mpOpActiveAndOtpStatusOperationCompleted = AddressOf Me.OnmpOpActiveAndOtpStatusOperationCompleted
            End If
            ' Uses the cached callback field so repeated calls do not allocate new delegates.
            Me.InvokeAsync("mpOpActiveAndOtpStatus", New Object() {username, constr}, Me.mpOpActiveAndOtpStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for mpOpActiveAndOtpStatus. Its arguments follow the same Results, Error,
        ''' Cancelled and UserState layout as every other callback here.
        ''' </summary>
        Private Overloads Sub OnmpOpActiveAndOtpStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpOpActiveAndOtpStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpOpActiveAndOtpStatusCompleted(Me, New mpOpActiveAndOtpStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' mpOpActiveStatus has the same two-string signature as mpOpActiveAndOtpStatus but a
        ''' different SOAPAction and element name, so the server treats the two as separate
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpOpActiveStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpOpActiveStatus(ByVal username As String, ByVal constr As String) As String
            ' Sends username then constr, matching the declared order.
            Dim results() As Object = Me.Invoke("mpOpActiveStatus", New Object() {username, constr})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No-state overload of mpOpActiveStatusAsync.
        ''' </summary>
        Public Overloads Sub mpOpActiveStatusAsync(ByVal username As String, ByVal constr As String)
            Me.mpOpActiveStatusAsync(username, constr, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous mpOpActiveStatus; the result comes back through mpOpActiveStatusCompleted.
        ''' </summary>
        Public Overloads Sub mpOpActiveStatusAsync(ByVal username As String, ByVal constr As String, ByVal userState As Object)
            If (Me.mpOpActiveStatusOperationCompleted Is Nothing) Then
                Me.mpOpActiveStatusOperationCompleted = AddressOf Me.OnmpOpActiveStatusOperationCompleted
            End If
            Me.InvokeAsync("mpOpActiveStatus", New Object() {username, constr}, Me.mpOpActiveStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises mpOpActiveStatusCompleted only when it has handlers.
        ''' </summary>
        Private Overloads Sub OnmpOpActiveStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.mpOpActiveStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpOpActiveStatusCompleted(Me, New mpOpActiveStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataTable. XmlSerializer reads the table's inline schema and rows from the
        ''' response, so the whole result set is built in memory before this function returns, and
        ''' large results cost memory in proportion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JK_pmsGetInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function JK_pmsGetInformation(ByVal SelectQuery As String) As System.Data.DataTable
            ' SelectQuery travels as one string element, unchanged by this client.
            Dim results() As Object = Me.Invoke("JK_pmsGetInformation", New Object() {SelectQuery})
            ' The deserialized object is cast to DataTable; the cast fails only if the response
            ' does not hold a table.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        ''' <summary>
        ''' Starts JK_pmsGetInformation asynchronously with no state object.
        ''' </summary>
        Public Overloads Sub JK_pmsGetInformationAsync(ByVal SelectQuery As String)
            Me.JK_pmsGetInformationAsync(SelectQuery, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the table arrives in the Results of
        ''' JK_pmsGetInformationCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub JK_pmsGetInformationAsync(ByVal SelectQuery As String, ByVal userState As Object)
            If (Me.JK_pmsGetInformationOperationCompleted Is Nothing) Then
                Me.JK_pmsGetInformationOperationCompleted = AddressOf Me.OnJK_pmsGetInformationOperationCompleted
            End If
            ' The single argument is still wrapped in an Object array, because InvokeAsync always
            ' takes the parameters as an array.
            Me.InvokeAsync("JK_pmsGetInformation", New Object() {SelectQuery}, Me.JK_pmsGetInformationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for JK_pmsGetInformation; it skips event args when nobody listens.
        ''' </summary>
        Private Overloads Sub OnJK_pmsGetInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.JK_pmsGetInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JK_pmsGetInformationCompleted(Me, New JK_pmsGetInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SendSMSAdmin sends msg, confmsg and custmobile as three string elements in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMSAdmin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMSAdmin(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String) As String
            ' All three are strings, so mixing up their order compiles but sends each value under
            ' the wrong element name.
            Dim results() As Object = Me.Invoke("SendSMSAdmin", New Object() {msg, confmsg, custmobile})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No-state overload of SendSMSAdminAsync.
        ''' </summary>
        Public Overloads Sub SendSMSAdminAsync(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String)
            Me.SendSMSAdminAsync(msg, confmsg, custmobile, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous SendSMSAdmin; it reports through SendSMSAdminCompleted.
        ''' </summary>
        Public Overloads Sub SendSMSAdminAsync(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String, ByVal userState As Object)
            If (Me.SendSMSAdminOperationCompleted Is Nothing) Then
                Me.SendSMSAdminOperationCompleted = AddressOf Me.OnSendSMSAdminOperationCompleted
            End If
            Me.InvokeAsync("SendSMSAdmin", New Object() {msg, confmsg, custmobile}, Me.SendSMSAdminOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for SendSMSAdmin.
        ''' </summary>
        Private Overloads Sub OnSendSMSAdminOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMSAdminCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSAdminCompleted(Me, New SendSMSAdminCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as SendSMSAdmin but a separate SOAPAction, so the server dispatches
        ''' it to a different operation. Calling one in place of the other is not caught here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMSAdminRegistration", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMSAdminRegistration(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String) As String
            ' Argument order is msg, confmsg, custmobile, as in the signature.
            Dim results() As Object = Me.Invoke("SendSMSAdminRegistration", New Object() {msg, confmsg, custmobile})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts SendSMSAdminRegistration with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendSMSAdminRegistrationAsync(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String)
            Me.SendSMSAdminRegistrationAsync(msg, confmsg, custmobile, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous SendSMSAdminRegistration; the callback delegate is cached on first use.
        ''' </summary>
        Public Overloads Sub SendSMSAdminRegistrationAsync(ByVal msg As String, ByVal confmsg As String, ByVal custmobile As String, ByVal userState As Object)
            If (Me.SendSMSAdminRegistrationOperationCompleted Is Nothing) Then
                Me.SendSMSAdminRegistrationOperationCompleted = AddressOf Me.OnSendSMSAdminRegistrationOperationCompleted
            End If
            Me.InvokeAsync("SendSMSAdminRegistration", New Object() {msg, confmsg, custmobile}, Me.SendSMSAdminRegistrationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SendSMSAdminRegistrationCompleted when handlers exist.
        ''' </summary>
        Private Overloads Sub OnSendSMSAdminRegistrationOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMSAdminRegistrationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSAdminRegistrationCompleted(Me, New SendSMSAdminRegistrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SendMailAdminRegistration takes five strings: an admin subject and body followed by a
        ''' client address, subject and body. Because all five share one type, the compiler cannot
        ''' catch a swapped pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMailAdminRegistration", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMailAdminRegistration(ByVal adminsubject As String, ByVal adminmatter As String, ByVal clientemail As String, ByVal clientsub As String, ByVal clientmatter As String) As String
            ' The array order must stay identical to the parameter list, since each position maps
            ' to the element named after the parameter in that slot.
            Dim results() As Object = Me.Invoke("SendMailAdminRegistration", New Object() {adminsubject, adminmatter, clientemail, clientsub, clientmatter})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Five-argument overload forwarding Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendMailAdminRegistrationAsync(ByVal adminsubject As String, ByVal adminmatter As String, ByVal clientemail As String, ByVal clientsub As String, ByVal clientmatter As String)
            Me.SendMailAdminRegistrationAsync(adminsubject, adminmatter, clientemail, clientsub, clientmatter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous SendMailAdminRegistration, completing through
        ''' SendMailAdminRegistrationCompleted.
        ''' </summary>
        Public Overloads Sub SendMailAdminRegistrationAsync(ByVal adminsubject As String, ByVal adminmatter As String, ByVal clientemail As String, ByVal clientsub As String, ByVal clientmatter As String, ByVal userState As Object)
            If (Me.SendMailAdminRegistrationOperationCompleted Is Nothing) Then
                Me.SendMailAdminRegistrationOperationCompleted = AddressOf Me.OnSendMailAdminRegistrationOperationCompleted
            End If
            Me.InvokeAsync("SendMailAdminRegistration", New Object() {adminsubject, adminmatter, clientemail, clientsub, clientmatter}, Me.SendMailAdminRegistrationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for SendMailAdminRegistration.
        ''' </summary>
        Private Overloads Sub OnSendMailAdminRegistrationOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMailAdminRegistrationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMailAdminRegistrationCompleted(Me, New SendMailAdminRegistrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AttFName is a string array and is written as one AttFName element with a child element
        ''' per entry. For example, two names produce two children in array order, and an empty
        ''' array produces an empty AttFName element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMailWithMultiAttachmentjk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMailWithMultiAttachmentjk(ByVal email As String, ByVal Subject As String, ByVal Matter As String, ByVal AttFName() As String) As String
            ' The array is placed as a single item in the argument array, so its entries are not
            ' spread into separate parameters.
            Dim results() As Object = Me.Invoke("SendMailWithMultiAttachmentjk", New Object() {email, Subject, Matter, AttFName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No-state overload of SendMailWithMultiAttachmentjkAsync.
        ''' </summary>
        Public Overloads Sub SendMailWithMultiAttachmentjkAsync(ByVal email As String, ByVal Subject As String, ByVal Matter As String, ByVal AttFName() As String)
            Me.SendMailWithMultiAttachmentjkAsync(email, Subject, Matter, AttFName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the server's string reply comes back in the completed event args.
        ''' </summary>
        Public Overloads Sub SendMailWithMultiAttachmentjkAsync(ByVal email As String, ByVal Subject As String, ByVal Matter As String, ByVal AttFName() As String, ByVal userState As Object)
            If (Me.SendMailWithMultiAttachmentjkOperationCompleted Is Nothing) Then
                Me.SendMailWithMultiAttachmentjkOperationCompleted = AddressOf Me.OnSendMailWithMultiAttachmentjkOperationCompleted
            End If
            ' Passes the same four values, in the same order, as the synchronous call.
            Me.InvokeAsync("SendMailWithMultiAttachmentjk", New Object() {email, Subject, Matter, AttFName}, Me.SendMailWithMultiAttachmentjkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for SendMailWithMultiAttachmentjk.
        ''' </summary>
        Private Overloads Sub OnSendMailWithMultiAttachmentjkOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMailWithMultiAttachmentjkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMailWithMultiAttachmentjkCompleted(Me, New SendMailWithMultiAttachmentjkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FileInBinary is sent as base64 text, so every 3 bytes become 4 characters: a
        ''' 300,000-byte file adds about 400,000 characters to the request. The whole file must sit
        ''' in memory, both as the byte array and as the encoded message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadFileOnServerjk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFileOnServerjk(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileInBinary() As Byte, ByVal FileName As String) As String
            ' The byte array and FileName are serialized together in one request; nothing here
            ' splits large files into chunks.
            Dim results() As Object = Me.Invoke("UploadFileOnServerjk", New Object() {FileInBinary, FileName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts UploadFileOnServerjk without a state object.
        ''' </summary>
        Public Overloads Sub UploadFileOnServerjkAsync(ByVal FileInBinary() As Byte, ByVal FileName As String)
            Me.UploadFileOnServerjkAsync(FileInBinary, FileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous upload. The byte array is read when the request is serialized, so the
        ''' caller should not change it until the call completes.
        ''' </summary>
        Public Overloads Sub UploadFileOnServerjkAsync(ByVal FileInBinary() As Byte, ByVal FileName As String, ByVal userState As Object)
            If (Me.UploadFileOnServerjkOperationCompleted Is Nothing) Then
                Me.UploadFileOnServerjkOperationCompleted = AddressOf Me.OnUploadFileOnServerjkOperationCompleted
            End If
            Me.InvokeAsync("UploadFileOnServerjk", New Object() {FileInBinary, FileName}, Me.UploadFileOnServerjkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for UploadFileOnServerjk; it raises UploadFileOnServerjkCompleted when
        ''' subscribed.
        ''' </summary>
        Private Overloads Sub OnUploadFileOnServerjkOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileOnServerjkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileOnServerjkCompleted(Me, New UploadFileOnServerjkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteFileOnServerjk sends a list of names, serialized like AttFName in
        ''' SendMailWithMultiAttachmentjk, and returns one string for the whole batch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteFileOnServerjk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFileOnServerjk(ByVal AttFName() As String) As String
            ' Wrapping the array in an Object array keeps it a single parameter rather than one
            ' argument per name.
            Dim results() As Object = Me.Invoke("DeleteFileOnServerjk", New Object() {AttFName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No-state overload of DeleteFileOnServerjkAsync.
        ''' </summary>
        Public Overloads Sub DeleteFileOnServerjkAsync(ByVal AttFName() As String)
            Me.DeleteFileOnServerjkAsync(AttFName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous DeleteFileOnServerjk with a cached completion delegate.
        ''' </summary>
        Public Overloads Sub DeleteFileOnServerjkAsync(ByVal AttFName() As String, ByVal userState As Object)
            If (Me.DeleteFileOnServerjkOperationCompleted Is Nothing) Then
                Me.DeleteFileOnServerjkOperationCompleted = AddressOf Me.OnDeleteFileOnServerjkOperationCompleted
            End If
            Me.InvokeAsync("DeleteFileOnServerjk", New Object() {AttFName}, Me.DeleteFileOnServerjkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for DeleteFileOnServerjk.
        ''' </summary>
        Private Overloads Sub OnDeleteFileOnServerjkOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteFileOnServerjkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFileOnServerjkCompleted(Me, New DeleteFileOnServerjkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' mailCredentialjk returns a string array deserialized from the response. The number and
        ''' order of its entries are set by the server, not by this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mailCredentialjk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mailCredentialjk(ByVal CredentialFileName As String) As String()
            Dim results() As Object = Me.Invoke("mailCredentialjk", New Object() {CredentialFileName})
            ' Casts the deserialized value to String(); callers indexing into it should check its
            ' length first.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Starts mailCredentialjk with Nothing as userState.
        ''' </summary>
        Public Overloads Sub mailCredentialjkAsync(ByVal CredentialFileName As String)
            Me.mailCredentialjkAsync(CredentialFileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the array arrives in the Results of
        ''' mailCredentialjkCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub mailCredentialjkAsync(ByVal CredentialFileName As String, ByVal userState As Object)
            If (Me.mailCredentialjkOperationCompleted Is Nothing) Then
                Me.mailCredentialjkOperationCompleted = AddressOf Me.OnmailCredentialjkOperationCompleted
            End If
            Me.InvokeAsync("mailCredentialjk", New Object() {CredentialFileName}, Me.mailCredentialjkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for mailCredentialjk.
        ''' </summary>
        Private Overloads Sub OnmailCredentialjkOperationCompleted(ByVal arg As Object)
            If (Not (Me.mailCredentialjkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mailCredentialjkCompleted(Me, New mailCredentialjkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Get_Productjk sends a single ptype string and, like JK_pmsGetInformation, receives a
        ''' whole DataTable built in memory from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Get_Productjk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_Productjk(ByVal ptype As String) As System.Data.DataTable
            ' ptype is passed through without validation.
            Dim results() As Object = Me.Invoke("Get_Productjk", New Object() {ptype})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        ''' <summary>
        ''' No-state overload of Get_ProductjkAsync.
        ''' </summary>
        Public Overloads Sub Get_ProductjkAsync(ByVal ptype As String)
            Me.Get_ProductjkAsync(ptype, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Get_Productjk with a lazily created, cached callback.
        ''' </summary>
        Public Overloads Sub Get_ProductjkAsync(ByVal ptype As String, ByVal userState As Object)
            If (Me.Get_ProductjkOperationCompleted Is Nothing) Then
                Me.Get_ProductjkOperationCompleted = AddressOf Me.OnGet_ProductjkOperationCompleted
            End If
            Me.InvokeAsync("Get_Productjk", New Object() {ptype}, Me.Get_ProductjkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for Get_Productjk.
        ''' </summary>
        Private Overloads Sub OnGet_ProductjkOperationCompleted(ByVal arg As Object)
            If (Not (Me.Get_ProductjkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get_ProductjkCompleted(Me, New Get_ProductjkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ValidateSmsActivationService sends CurDate as a string, so no date conversion or culture
        ''' formatting happens here and the caller decides the text format.
        ''' CheckRegistrationValidity is written as xsd:boolean, true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ValidateSmsActivationService", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateSmsActivationService(ByVal PartyReg As String, ByVal CurDate As String, ByVal CheckRegistrationValidity As Boolean) As String
            ' Values go in the order PartyReg, CurDate, CheckRegistrationValidity; the Boolean is
            ' boxed into the Object array and serialized using its declared type.
            Dim results() As Object = Me.Invoke("ValidateSmsActivationService", New Object() {PartyReg, CurDate, CheckRegistrationValidity})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No-state overload: it forwards the three arguments with Nothing as userState, so
        ''' completions of overlapping calls cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub ValidateSmsActivationServiceAsync(ByVal PartyReg As String, ByVal CurDate As String, ByVal CheckRegistrationValidity As Boolean)
            Me.ValidateSmsActivationServiceAsync(PartyReg, CurDate, CheckRegistrationValidity, Nothing)
        End Sub
        
    End Class
    
End Namespace
