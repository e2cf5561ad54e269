Option Strict On
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event asWSCheckServices_G05042019Completed As asWSCheckServices_G05042019CompletedEventHandler
        
        '''<remarks/>
        Public Event asWSCheckServices_G180914Completed As asWSCheckServices_G180914CompletedEventHandler
        
        '''<remarks/>
        Public Event asWSSendClientSMS_030715Completed As asWSSendClientSMS_030715CompletedEventHandler
        
        '''<remarks/>
        Public Event asWSSendClientSMSCompleted As asWSSendClientSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event asWSSendClientSMSPROMOTIONALCompleted As asWSSendClientSMSPROMOTIONALCompletedEventHandler
        
        '''<remarks/>
        Public Event asWSGetOnlineSMSLinkCompleted As asWSGetOnlineSMSLinkCompletedEventHandler
        
        '''<remarks/>
        Public Event asReturnMessageForClientCompleted As asReturnMessageForClientCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReadValidSMSGatewayLinkCompleted As mpReadValidSMSGatewayLinkCompletedEventHandler
        
        '''<remarks/>
        Public Event mpSendSMSAndMailFromClient_OldCompleted As mpSendSMSAndMailFromClient_OldCompletedEventHandler
        
        '''<remarks/>
        Public Event mpSendSMSAndMailFromClientCompleted As mpSendSMSAndMailFromClientCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnOneSMSAllotmentDetailCompleted As mpReturnOneSMSAllotmentDetailCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnAllSMSAllotmentDetailCompleted As mpReturnAllSMSAllotmentDetailCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTotalNoOfSmsRemainCompleted As mpReturnTotalNoOfSmsRemainCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTotalNoOfSmsUsedCompleted As mpReturnTotalNoOfSmsUsedCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTotalNoOfSmsAllocatedCompleted As mpReturnTotalNoOfSmsAllocatedCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTotalNoOfSmsConsumedCompleted As mpReturnTotalNoOfSmsConsumedCompletedEventHandler
        
        '''<remarks/>
        Public Event asGetFileUploadInformationForDesktopCompleted As asGetFileUploadInformationForDesktopCompletedEventHandler
        
        '''<remarks/>
        Public Event asSendMailFromClientCompleted As asSendMailFromClientCompletedEventHandler
        
        '''<remarks/>
        Public Event asUploadFileOnServerCompleted As asUploadFileOnServerCompletedEventHandler
    End Class
    
End Namespace
