Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each event here is raised when the asynchronous call of the same name finishes. Attach
        ''' the handler before starting the call, because a handler added after the event has been
        ''' raised does not see that result.
        ''' </summary>
        Public Event mpReturnTableDetailsStockOthCompleted As mpReturnTableDetailsStockOthCompletedEventHandler
        
        Public Event mpReturnTableDetailsProductOthCompleted As mpReturnTableDetailsProductOthCompletedEventHandler
        
        Public Event mpReturnTableDetailsPartyOthCompleted As mpReturnTableDetailsPartyOthCompletedEventHandler
        
        Public Event mpReturnTableDetailsGroupOthCompleted As mpReturnTableDetailsGroupOthCompletedEventHandler
        
        Public Event mpUploadOrderToXMLWithBatchCompleted As mpUploadOrderToXMLWithBatchCompletedEventHandler
        
        Public Event mpReturnTableDetailsFromXMlWithNameCompleted As mpReturnTableDetailsFromXMlWithNameCompletedEventHandler
        
        Public Event mpReturnTableDetailsAllOthCompleted As mpReturnTableDetailsAllOthCompletedEventHandler
        
        Public Event mpAdminNotificationToXMLCompleted As mpAdminNotificationToXMLCompletedEventHandler
        
        Public Event mpOrderNotificationToXMLCompleted As mpOrderNotificationToXMLCompletedEventHandler
        
        Public Event dmFetchUpdateInfoCompleted As dmFetchUpdateInfoCompletedEventHandler
        
        Public Event dmSetUpdateInfoCompleted As dmSetUpdateInfoCompletedEventHandler
        
        Public Event mpReturnTableDetailsFromAllOthCompleted As mpReturnTableDetailsFromAllOthCompletedEventHandler
        
        Public Event mpUploadMoneyreciptToXMLCompleted As mpUploadMoneyreciptToXMLCompletedEventHandler
        
        ''' <summary>
        ''' This event is separate from mpUploadMoneyreciptToXMLCompleted. A handler attached to one
        ''' is not called when the other call finishes.
        ''' </summary>
        Public Event mpUploadMoneyreciptToXML_051116Completed As mpUploadMoneyreciptToXML_051116CompletedEventHandler
        
        ''' <summary>
        ''' This event is separate from mpUploadOrderToXMLWithBatchCompleted. Code that switches
        ''' between the two upload calls must attach its handler to the matching event.
        ''' </summary>
        Public Event mpUploadOrderToXMLWithBatchAndTaxdiscountCompleted As mpUploadOrderToXMLWithBatchAndTaxdiscountCompletedEventHandler
        
        Public Event dmSaveGstr1DataCompleted As dmSaveGstr1DataCompletedEventHandler
        
        Public Event dmUploadGSTFileToWebCompleted As dmUploadGSTFileToWebCompletedEventHandler
        
        Public Event dmSaveGstr2DataCompleted As dmSaveGstr2DataCompletedEventHandler
        
        Public Event asGetDetailsOfFirmByUniqueNoTagCompleted As asGetDetailsOfFirmByUniqueNoTagCompletedEventHandler
        
    End Class
    
End Namespace
