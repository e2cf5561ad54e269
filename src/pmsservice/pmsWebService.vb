' A SOAP client proxy whose endpoint comes from application settings. The shadowed Url and
' UseDefaultCredentials properties share a flag recording whether the caller has chosen
' credentials itself. Default credentials turned on automatically for a local endpoint are turned
' off again when the Url moves to a non-local address. Credentials the caller set are never
' changed.
Namespace pmsservice

    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
            ' This assignment runs through the shadowed Url setter below, not straight to the base
            ' property.
            Me.Url = My.MySettings.Default.lannoNo_pmsservice_pmsWebService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local Url the flag is set, so the Url setter never touches credentials
                ' the base class already holds.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Suppose the client starts local with automatic default credentials and then gets
                ' a remote Url. All three tests pass, so default credentials are dropped before
                ' the switch. If the caller had set them, they stay.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any caller assignment counts as explicit, even false or the current value. The
                ' Url setter then leaves credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' These are completion events, one per service operation, each typed by its own handler
        ''' delegate.
        ''' </summary>
        Public Event mpWriteToTextFileCompleted As mpWriteToTextFileCompletedEventHandler

        Public Event mpUpdateExtraInfoMobCompleted As mpUpdateExtraInfoMobCompletedEventHandler

        Public Event mpUpdateExtraInfoEmailCompleted As mpUpdateExtraInfoEmailCompletedEventHandler

        Public Event mpUpdateExtraInfoLicCompleted As mpUpdateExtraInfoLicCompletedEventHandler

        Public Event mpUpdateExtraInfoMobEmailCompleted As mpUpdateExtraInfoMobEmailCompletedEventHandler

        Public Event SendMailCompleted As SendMailCompletedEventHandler

        Public Event mpSendSMSCompleted As mpSendSMSCompletedEventHandler

        Public Event mpSendSMSAllCompleted As mpSendSMSAllCompletedEventHandler

        Public Event mpOpActiveAndOtpStatusCompleted As mpOpActiveAndOtpStatusCompletedEventHandler

        Public Event mpOpActiveStatusCompleted As mpOpActiveStatusCompletedEventHandler

        Public Event JK_pmsGetInformationCompleted As JK_pmsGetInformationCompletedEventHandler

        Public Event SendSMSAdminCompleted As SendSMSAdminCompletedEventHandler

        Public Event SendSMSAdminRegistrationCompleted As SendSMSAdminRegistrationCompletedEventHandler

        Public Event SendMailAdminRegistrationCompleted As SendMailAdminRegistrationCompletedEventHandler

        Public Event SendMailWithMultiAttachmentjkCompleted As SendMailWithMultiAttachmentjkCompletedEventHandler

        Public Event UploadFileOnServerjkCompleted As UploadFileOnServerjkCompletedEventHandler

        Public Event DeleteFileOnServerjkCompleted As DeleteFileOnServerjkCompletedEventHandler

        Public Event mailCredentialjkCompleted As mailCredentialjkCompletedEventHandler

        Public Event Get_ProductjkCompleted As Get_ProductjkCompletedEventHandler

        Public Event ValidateSmsActivationServiceCompleted As ValidateSmsActivationServiceCompletedEventHandler

        Public Event AutoUpdaterCredentialjkCompleted As AutoUpdaterCredentialjkCompletedEventHandler
    End Class

End Namespace
