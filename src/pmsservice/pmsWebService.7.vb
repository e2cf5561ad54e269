Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each event has its own handler delegate type, so a handler written for one completion
        ''' can be attached to another only if its signature matches that event's delegate.
        ''' </summary>
        Public Event mpReturnTableDetailsTransferoutCompleted As mpReturnTableDetailsTransferoutCompletedEventHandler
        
        Public Event mpReturnTableDetailsJournalCompleted As mpReturnTableDetailsJournalCompletedEventHandler
        
        Public Event mpReturnTableDetailsVoucherCompleted As mpReturnTableDetailsVoucherCompletedEventHandler
        
        Public Event mpReturnTableDetailsCreditCompleted As mpReturnTableDetailsCreditCompletedEventHandler
        
        Public Event mpReturnTableDetailsDebitCompleted As mpReturnTableDetailsDebitCompletedEventHandler
        
        Public Event mpReturnTableDetailsStockCompleted As mpReturnTableDetailsStockCompletedEventHandler
        
        Public Event mpReturnTableDetailsPartyCompleted As mpReturnTableDetailsPartyCompletedEventHandler
        
        Public Event mpReturnTableDetailsProductCompleted As mpReturnTableDetailsProductCompletedEventHandler
        
        Public Event mpReturnTableDetailsOperatorCompleted As mpReturnTableDetailsOperatorCompletedEventHandler
        
        ''' <summary>
        ''' This event, mpMoveFileToProcessAfterDlndCompleted and
        ''' mpMoveFileToProcessAfterDlndOrdappCompleted are separate events, so a subscriber to one
        ''' is not notified when the others fire.
        ''' </summary>
        Public Event mpMoveFileToProcessAfterDownloadCompleted As mpMoveFileToProcessAfterDownloadCompletedEventHandler
        
        Public Event mpGetAdminAppPermissionCompleted As mpGetAdminAppPermissionCompletedEventHandler
        
        Public Event mpUploadOrderToXMLCompleted As mpUploadOrderToXMLCompletedEventHandler
        
        Public Event mpUploadOrderToDatabaseCompleted As mpUploadOrderToDatabaseCompletedEventHandler
        
        ''' <summary>
        ''' Every handler attached to these events stays referenced by this pmsWebService instance
        ''' until it is removed.
        ''' </summary>
        Public Event mpConstrCompleted As mpConstrCompletedEventHandler
        
        Public Event mpReturnTableDetailsGroupCompleted As mpReturnTableDetailsGroupCompletedEventHandler
        
        Public Event mpReturnTableDetailsFromXMlCompleted As mpReturnTableDetailsFromXMlCompletedEventHandler
        
        Public Event mpReturnTableDetailsSalesOperatorCompleted As mpReturnTableDetailsSalesOperatorCompletedEventHandler
        
        Public Event mpMoveFileToProcessAfterDlndCompleted As mpMoveFileToProcessAfterDlndCompletedEventHandler
        
        Public Event mpMoveFileToProcessAfterDlndOrdappCompleted As mpMoveFileToProcessAfterDlndOrdappCompletedEventHandler
        
        Public Event mpReturnCompanyDetailsCompleted As mpReturnCompanyDetailsCompletedEventHandler
        
    End Class
    
End Namespace
