Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Handlers attach per client instance. With none attached, RaiseEvent in Visual Basic does
        ''' nothing, so that completion is silently dropped. A handler added after a call has
        ''' already finished never sees that call.
        ''' </summary>
        Public Event asValidateGUIDFromSeverWithClientEndCompleted As asValidateGUIDFromSeverWithClientEndCompletedEventHandler
        
        Public Event asReturnValuesCompleted As asReturnValuesCompletedEventHandler
        
        Public Event mpReturnLinkAndFileNameAccordintToPrjTypeCompleted As mpReturnLinkAndFileNameAccordintToPrjTypeCompletedEventHandler
        
        Public Event mpCheckLicenceAndReturnPRjTypeCompleted As mpCheckLicenceAndReturnPRjTypeCompletedEventHandler
        
        Public Event mpReturnSMSAllotCompleted As mpReturnSMSAllotCompletedEventHandler
        
        Public Event mpReturnEcomWebsiteCompleted As mpReturnEcomWebsiteCompletedEventHandler
        
        Public Event asGetOTPCompleted As asGetOTPCompletedEventHandler
        
        Public Event asSaveOTPLogCompleted As asSaveOTPLogCompletedEventHandler
        
        ''' <summary>
        ''' A handler on a shared instance receives every raised completion of that event, not only
        ''' the one from the call it started.
        ''' </summary>
        Public Event dmUploadXMLFileToWebCompleted As dmUploadXMLFileToWebCompletedEventHandler
        
        Public Event dmSaveStockXmlToDBfileCompleted As dmSaveStockXmlToDBfileCompletedEventHandler
        
        Public Event dmChangeFlagForDeletedInvoicesCompleted As dmChangeFlagForDeletedInvoicesCompletedEventHandler
        
        Public Event dmGetBillSetNameCompleted As dmGetBillSetNameCompletedEventHandler
        
        Public Event dmDownloadBillSettingPmswCompleted As dmDownloadBillSettingPmswCompletedEventHandler
        
        Public Event dmAutoDownloadXmlFileToWndCompleted As dmAutoDownloadXmlFileToWndCompletedEventHandler
        
        ''' <summary>
        ''' The Money variants are separate events; a handler on one never runs for the other.
        ''' </summary>
        Public Event dmAutoDownloadXmlFileToWnd_MoneyCompleted As dmAutoDownloadXmlFileToWnd_MoneyCompletedEventHandler
        
        Public Event mpReturnTableDetailsCompleted As mpReturnTableDetailsCompletedEventHandler
        
        Public Event mpReturnTableDetailsMoneyCompleted As mpReturnTableDetailsMoneyCompletedEventHandler
        
        Public Event mpReturnTableDetailsPurchaseCompleted As mpReturnTableDetailsPurchaseCompletedEventHandler
        
        Public Event mpReturnTableDetailsTransferinCompleted As mpReturnTableDetailsTransferinCompletedEventHandler
        
    End Class
    
End Namespace
