' Exposes remote SOAP operations as client methods on one proxy class: one sends a file name and
' text to mpWriteToTextFile, and three send six strings each to the mpUpdateExtraInfo operations,
' which differ only in their first argument (mobile, emailid or licno). Each operation has a
' blocking method that calls Invoke and returns the first result as a string. Each also has an
' asynchronous pair: the short overload passes a null user state to the full one. The full
' overload stores a completion callback in a field for that operation on first use and hands it to
' InvokeAsync, which later calls it with the framework's completion arguments.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpWriteToTextFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.[Description].SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpWriteToTextFile(ByVal Filename As String, ByVal text1 As String) As String
            ' Invoke serializes the arguments as a document/literal wrapped request in the
            ' attribute's namespace and blocks until the response arrives. It returns the response
            ' values as an object array; a SOAP fault is thrown here as an exception rather than
            ' returned.
            Dim results() As Object = Me.Invoke("mpWriteToTextFile", New Object() {Filename, text1})
            ' Index 0 holds the operation's return value; CType converts it explicitly, so a
            ' Nothing result comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpWriteToTextFileAsync(ByVal Filename As String, ByVal text1 As String)
            ' With Nothing as user state, handlers of the completed event receive no value that
            ' identifies which call finished.
            Me.mpWriteToTextFileAsync(Filename, text1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpWriteToTextFileAsync(ByVal Filename As String, ByVal text1 As String, ByVal userState As Object)
            ' The delegate is created once and kept in the field, so later asynchronous calls on
            ' this instance reuse it instead of building a new one each time.
            If (Me.mpWriteToTextFileOperationCompleted Is Nothing) Then
                Me.mpWriteToTextFileOperationCompleted = AddressOf Me.OnmpWriteToTextFileOperationCompleted
            End If
            ' InvokeAsync returns without waiting. The array is serialized positionally, so its
            ' order must match the operation's parameter order. userState is handed back unchanged
            ' in the completion arguments.
            Me.InvokeAsync("mpWriteToTextFile", New Object() {Filename, text1}, Me.mpWriteToTextFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync passes an InvokeCompletedEventArgs typed as Object, which is why the cast
        ''' below is needed.
        ''' </summary>
        Private Sub OnmpWriteToTextFileOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached, and then the
            ' result and any error are not reported anywhere.
            If (Not (Me.mpWriteToTextFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation-specific
                ' arguments, so a handler checks Error and Cancelled from there before using the
                ' result.
                RaiseEvent mpWriteToTextFileCompleted(Me, New mpWriteToTextFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUpdateExtraInfoMob", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.[Description].SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUpdateExtraInfoMob(ByVal mobile As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
            ' The six values are sent positionally, so swapping any of the five shared strings
            ' would send the value under the wrong parameter name.
            Dim results() As Object = Me.Invoke("mpUpdateExtraInfoMob", New Object() {mobile, othmobile, othemail, whatsappno, facebooklink, twitterlink})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUpdateExtraInfoMobAsync(ByVal mobile As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String)
            Me.mpUpdateExtraInfoMobAsync(mobile, othmobile, othemail, whatsappno, facebooklink, twitterlink, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUpdateExtraInfoMobAsync(ByVal mobile As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String, ByVal userState As Object)
            ' Same lazy caching as the file call, using the field for this operation so its
            ' completions are routed only to its own callback.
            If (Me.mpUpdateExtraInfoMobOperationCompleted Is Nothing) Then
                Me.mpUpdateExtraInfoMobOperationCompleted = AddressOf Me.OnmpUpdateExtraInfoMobOperationCompleted
            End If
            ' The array must list the same six values in the same order as the blocking call, or
            ' the two paths would send different requests.
            Me.InvokeAsync("mpUpdateExtraInfoMob", New Object() {mobile, othmobile, othemail, whatsappno, facebooklink, twitterlink}, Me.mpUpdateExtraInfoMobOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUpdateExtraInfoMobOperationCompleted(ByVal arg As Object)
            ' No handlers means the completion is ignored, including a failure reported in Error.
            If (Not (Me.mpUpdateExtraInfoMobCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array is passed through; the typed arguments expose the first
                ' entry as the string result.
                RaiseEvent mpUpdateExtraInfoMobCompleted(Me, New mpUpdateExtraInfoMobCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUpdateExtraInfoEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.[Description].SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUpdateExtraInfoEmail(ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
            ' Identical to the mobile update except that emailid takes the first position.
            Dim results() As Object = Me.Invoke("mpUpdateExtraInfoEmail", New Object() {emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUpdateExtraInfoEmailAsync(ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String)
            Me.mpUpdateExtraInfoEmailAsync(emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUpdateExtraInfoEmailAsync(ByVal emailid As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String, ByVal userState As Object)
            ' The email operation keeps its own delegate field, so its callback is not shared with
            ' the other updates.
            If (Me.mpUpdateExtraInfoEmailOperationCompleted Is Nothing) Then
                Me.mpUpdateExtraInfoEmailOperationCompleted = AddressOf Me.OnmpUpdateExtraInfoEmailOperationCompleted
            End If
            ' Reuses the positional order of the blocking call; userState goes to the completion
            ' arguments unchanged.
            Me.InvokeAsync("mpUpdateExtraInfoEmail", New Object() {emailid, othmobile, othemail, whatsappno, facebooklink, twitterlink}, Me.mpUpdateExtraInfoEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnmpUpdateExtraInfoEmailOperationCompleted(ByVal arg As Object)
            ' Skips building the arguments when nobody has subscribed to the email completion
            ' event.
            If (Not (Me.mpUpdateExtraInfoEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mpUpdateExtraInfoEmailCompleted(Me, New mpUpdateExtraInfoEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mpUpdateExtraInfoLic", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.[Description].SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mpUpdateExtraInfoLic(ByVal licno As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String) As String
            ' Identical to the other updates except that licno takes the first position.
            Dim results() As Object = Me.Invoke("mpUpdateExtraInfoLic", New Object() {licno, othmobile, othemail, whatsappno, facebooklink, twitterlink})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mpUpdateExtraInfoLicAsync(ByVal licno As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String)
            Me.mpUpdateExtraInfoLicAsync(licno, othmobile, othemail, whatsappno, facebooklink, twitterlink, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mpUpdateExtraInfoLicAsync(ByVal licno As String, ByVal othmobile As String, ByVal othemail As String, ByVal whatsappno As String, ByVal facebooklink As String, ByVal twitterlink As String, ByVal userState As Object)
            ' Cached on first use, like the other operations, so repeated calls reuse one
            ' delegate.
            If (Me.mpUpdateExtraInfoLicOperationCompleted Is Nothing) Then
                Me.mpUpdateExtraInfoLicOperationCompleted = AddressOf Me.OnmpUpdateExtraInfoLicOperationCompleted
            End If
            ' Completion is reported through the stored delegate with userState passed along, in
            ' the same way as the other asynchronous calls.
            Me.InvokeAsync("mpUpdateExtraInfoLic", New Object() {licno, othmobile, othemail, whatsappno, facebooklink, twitterlink}, Me.mpUpdateExtraInfoLicOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
