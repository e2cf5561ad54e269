Option Strict On
Option Explicit On


Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' These are instance events, so a handler attached to one pmsWebService object hears
        ''' nothing from calls made on another. In Visual Basic, raising an event with no attached
        ''' handler does nothing. Attach the handler before starting the asynchronous call it
        ''' reports on, or that call's completion goes unobserved.
        ''' </summary>
        Public Event asSendSMSFromClientInvoicesCompleted As asSendSMSFromClientInvoicesCompletedEventHandler
        
        Public Event asGetMaxLimitOFSMSForCPanelCompleted As asGetMaxLimitOFSMSForCPanelCompletedEventHandler
        
        Public Event asSaveSMSHistoryCompleted As asSaveSMSHistoryCompletedEventHandler
        
        Public Event mpCheckDuplicateLicenceCompleted As mpCheckDuplicateLicenceCompletedEventHandler
        
        Public Event mpCheckDuplicateUserCompleted As mpCheckDuplicateUserCompletedEventHandler
        
        Public Event asGetClientsSMSDetailsCompleted As asGetClientsSMSDetailsCompletedEventHandler
        
        Public Event mpReturnCurrentAllowmentCompleted As mpReturnCurrentAllowmentCompletedEventHandler
        
        Public Event asSaveSMSDataIfSMSSentCompleted As asSaveSMSDataIfSMSSentCompletedEventHandler
        
        Public Event asWSSendClientSMS_NEWCompleted As asWSSendClientSMS_NEWCompletedEventHandler
        
        Public Event asUploadFileOnPMSCLOUDCompleted As asUploadFileOnPMSCLOUDCompletedEventHandler
        
        Public Event asReturnRegistrationListFromPMSCloudCompleted As asReturnRegistrationListFromPMSCloudCompletedEventHandler
        
        Public Event asReturnRegistrationWiseFilesCompleted As asReturnRegistrationWiseFilesCompletedEventHandler
        
        Public Event asReturnRegistrationAllWiseFilesCompleted As asReturnRegistrationAllWiseFilesCompletedEventHandler
        
        Public Event asUploadBillsOnCloudCompleted As asUploadBillsOnCloudCompletedEventHandler
        
        Public Event asUploadPartialFileOnPMSCLOUDCompleted As asUploadPartialFileOnPMSCLOUDCompletedEventHandler
        
        Public Event asReturnListOfFileToRestoreCompleted As asReturnListOfFileToRestoreCompletedEventHandler
        
        Public Event asReturnListOfFileToRestore_MultiRegCompleted As asReturnListOfFileToRestore_MultiRegCompletedEventHandler
        
        Public Event JK_ReadCloudInfoDataCompleted As JK_ReadCloudInfoDataCompletedEventHandler
        
        Public Event JK_WriteCloudInfoDataCompleted As JK_WriteCloudInfoDataCompletedEventHandler
        
    End Class
    
End Namespace
