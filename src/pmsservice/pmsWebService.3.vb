Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMailElectionCompleted As SendMailElectionCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMailWithAtt_CentralizedCompleted As SendMailWithAtt_CentralizedCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEcomOrderCompleted As GetEcomOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateDownloadStatusEcomOrderCompleted As UpdateDownloadStatusEcomOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckCompanyNameEcomOrderCompleted As CheckCompanyNameEcomOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event asGetOrderDatabaseNameCompleted As asGetOrderDatabaseNameCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineReceiptCompleted As GetOnlineReceiptCompletedEventHandler
        
        '''<remarks/>
        Public Event DeletedDownloadedOnlineReceiptCompleted As DeletedDownloadedOnlineReceiptCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateMoneyWithDownloadStatusCompleted As UpdateMoneyWithDownloadStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event asCheckAndCreateDatabaseForOrderAppCompleted As asCheckAndCreateDatabaseForOrderAppCompletedEventHandler
        
        '''<remarks/>
        Public Event asCheckAndCreateDatabaseForOrderApp_G060521Completed As asCheckAndCreateDatabaseForOrderApp_G060521CompletedEventHandler
        
        '''<remarks/>
        Public Event asCompareAndCreateNewFieldsInTablesCompleted As asCompareAndCreateNewFieldsInTablesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNoReplyCredentialsCompleted As GetNoReplyCredentialsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLicenseWiseConnectionStringCompleted As GetLicenseWiseConnectionStringCompletedEventHandler
        
        '''<remarks/>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        '''<remarks/>
        Public Event asWSGetRemainingSMSCompleted As asWSGetRemainingSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event asWSCheckServices_G290515Completed As asWSCheckServices_G290515CompletedEventHandler
        
        '''<remarks/>
        Public Event asWSCheckServicesCompleted As asWSCheckServicesCompletedEventHandler
        
    End Class
    
End Namespace
