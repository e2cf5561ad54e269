Option Strict On
Option Explicit On


Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent with no attached handler does nothing, so a call whose
        ''' completion nobody handles finishes silently. Events belong to the instance: a handler
        ''' hears only calls made through the same pmsWebService object.
        ''' </summary>
        Public Event SendMailForSMSUtlCompleted As SendMailForSMSUtlCompletedEventHandler
        
        Public Event jkRemoveFileOnPMSCloudCompleted As jkRemoveFileOnPMSCloudCompletedEventHandler
        
        Public Event pmsReturnDesktopMailCredentialCompleted As pmsReturnDesktopMailCredentialCompletedEventHandler
        
        Public Event asUploadPartialFileOnServerCompleted As asUploadPartialFileOnServerCompletedEventHandler
        
        Public Event JK_WSCheckpmsdriveServicesCompleted As JK_WSCheckpmsdriveServicesCompletedEventHandler
        
        Public Event JK_WSChangepmsdrivePwdCompleted As JK_WSChangepmsdrivePwdCompletedEventHandler
        
        Public Event JK_WSPasswordProtectionUpdateCompleted As JK_WSPasswordProtectionUpdateCompletedEventHandler
        
        Public Event JK_SendCustomMailCompleted As JK_SendCustomMailCompletedEventHandler
        
        Public Event asReadBillOnCloudLocationCompleted As asReadBillOnCloudLocationCompletedEventHandler
        
        Public Event asCheckBillOnCloudActivationCompleted As asCheckBillOnCloudActivationCompletedEventHandler
        
        Public Event asUploadEcommerceFileOnServerCompleted As asUploadEcommerceFileOnServerCompletedEventHandler
        
        Public Event asUpdateEcommerceDataCompleted As asUpdateEcommerceDataCompletedEventHandler
        
        Public Event asGetEcommDataUploadPathCompleted As asGetEcommDataUploadPathCompletedEventHandler
        
        ''' <summary>
        ''' This and the next event are separate, each with its own handler type, so a handler
        ''' attached to one never sees the other's completions.
        ''' </summary>
        Public Event asUploadEcommerceProductImagesOnServer_230621Completed As asUploadEcommerceProductImagesOnServer_230621CompletedEventHandler
        
        Public Event asUploadEcommerceProductImagesOnServerCompleted As asUploadEcommerceProductImagesOnServerCompletedEventHandler
        
        Public Event asGetEcommTableListCompleted As asGetEcommTableListCompletedEventHandler
        
        ''' <summary>
        ''' These two payment events are likewise separate; attach to the one matching the call
        ''' made.
        ''' </summary>
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnlyCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEventHandler
        
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEventHandler
        
    End Class
    
End Namespace
