' Declares Completed events on the SOAP client proxy pmsWebService, which derives from
' SoapHttpClientProtocol; each event is named after a web-service operation and typed by a
' delegate with the same name plus EventHandler. Code is told of a finished operation only by
' attaching a handler, with AddHandler or with Handles on a WithEvents field, to that operation's
' own event. The same class is what the program calls directly, as in the /upload licence check of
' MyApplication.RunHelper, and what EcomPMSDataUpload keeps in its shared Receiver field. The
' events keep no state of their own beyond the handlers attached to them.
Option Strict On
Option Explicit On


Namespace pmsservice
    
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The Inherits line above may be repeated in other parts of this partial class only if
        ''' each part names the same base, so a change of base class must be made in every part that
        ''' states one. Only code inside pmsWebService can raise these events with RaiseEvent;
        ''' outside code can only add and remove handlers.
        ''' </summary>
        Public Event SendMailForSMSUtlCompleted As SendMailForSMSUtlCompletedEventHandler
        
        ''' <summary>
        ''' Raising an event that has no handler attached does nothing in Visual Basic, so a missing
        ''' or removed handler fails silently rather than with an error.
        ''' </summary>
        Public Event jkRemoveFileOnPMSCloudCompleted As jkRemoveFileOnPMSCloudCompletedEventHandler
        
        ''' <summary>
        ''' The handler list belongs to the proxy instance, not to the class: a handler attached to
        ''' one pmsWebService is never called for calls made through another instance.
        ''' </summary>
        Public Event pmsReturnDesktopMailCredentialCompleted As pmsReturnDesktopMailCredentialCompletedEventHandler
        
        Public Event asUploadPartialFileOnServerCompleted As asUploadPartialFileOnServerCompletedEventHandler
        
        Public Event JK_WSCheckpmsdriveServicesCompleted As JK_WSCheckpmsdriveServicesCompletedEventHandler
        
        Public Event JK_WSChangepmsdrivePwdCompleted As JK_WSChangepmsdrivePwdCompletedEventHandler
        
        Public Event JK_WSPasswordProtectionUpdateCompleted As JK_WSPasswordProtectionUpdateCompletedEventHandler
        
        Public Event JK_SendCustomMailCompleted As JK_SendCustomMailCompletedEventHandler
        
        Public Event asReadBillOnCloudLocationCompleted As asReadBillOnCloudLocationCompletedEventHandler
        
        Public Event asCheckBillOnCloudActivationCompleted As asCheckBillOnCloudActivationCompletedEventHandler
        
        ''' <summary>
        ''' On an instance that is shared and reused, such as EcomPMSDataUpload.Receiver, handlers
        ''' stay attached across uploads. A handler added once per run without a matching
        ''' RemoveHandler runs once for each time it was added.
        ''' </summary>
        Public Event asUploadEcommerceFileOnServerCompleted As asUploadEcommerceFileOnServerCompletedEventHandler
        
        Public Event asUpdateEcommerceDataCompleted As asUpdateEcommerceDataCompletedEventHandler
        
        Public Event asGetEcommDataUploadPathCompleted As asGetEcommDataUploadPathCompletedEventHandler
        
        ''' <summary>
        ''' asUploadEcommerceProductImagesOnServer_230621Completed and
        ''' asUploadEcommerceProductImagesOnServerCompleted, on the next line, are separate events
        ''' with separate delegate types. A handler attached to one is not called when the other is
        ''' raised.
        ''' </summary>
        Public Event asUploadEcommerceProductImagesOnServer_230621Completed As asUploadEcommerceProductImagesOnServer_230621CompletedEventHandler
        
        Public Event asUploadEcommerceProductImagesOnServerCompleted As asUploadEcommerceProductImagesOnServerCompletedEventHandler
        
        Public Event asGetEcommTableListCompleted As asGetEcommTableListCompletedEventHandler
        
        ''' <summary>
        ''' These two names and the one after them share a long stem but are three distinct events.
        ''' Their spelling is part of the public event and delegate names, so renaming one breaks
        ''' every Handles clause and AddHandler that refers to it.
        ''' </summary>
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnlyCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEventHandler
        
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEventHandler
        
        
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
        
        ''' <summary>
        ''' An attached handler keeps its target object, often a form, reachable for as long as the
        ''' proxy instance is reachable. A handler whose form has closed is still called if the
        ''' event is raised.
        ''' </summary>
        Public Event asSendSMSFromClientInvoicesCompleted As asSendSMSFromClientInvoicesCompletedEventHandler
        
        Public Event asGetMaxLimitOFSMSForCPanelCompleted As asGetMaxLimitOFSMSForCPanelCompletedEventHandler
        
        Public Event asSaveSMSHistoryCompleted As asSaveSMSHistoryCompletedEventHandler
        
        Public Event mpCheckDuplicateLicenceCompleted As mpCheckDuplicateLicenceCompletedEventHandler
        
        Public Event mpCheckDuplicateUserCompleted As mpCheckDuplicateUserCompletedEventHandler
        
        Public Event asGetClientsSMSDetailsCompleted As asGetClientsSMSDetailsCompletedEventHandler
        
        Public Event mpReturnCurrentAllowmentCompleted As mpReturnCurrentAllowmentCompletedEventHandler
        
        Public Event asSaveSMSDataIfSMSSentCompleted As asSaveSMSDataIfSMSSentCompletedEventHandler
        
        ''' <summary>
        ''' asWSSendClientSMS_NEWCompleted is separate from asWSSendClientSMSCompleted declared
        ''' earlier. Code that handles both must subscribe to each one.
        ''' </summary>
        Public Event asWSSendClientSMS_NEWCompleted As asWSSendClientSMS_NEWCompletedEventHandler
        
        Public Event asUploadFileOnPMSCLOUDCompleted As asUploadFileOnPMSCLOUDCompletedEventHandler
        
        Public Event asReturnRegistrationListFromPMSCloudCompleted As asReturnRegistrationListFromPMSCloudCompletedEventHandler
        
        Public Event asReturnRegistrationWiseFilesCompleted As asReturnRegistrationWiseFilesCompletedEventHandler
        
        Public Event asReturnRegistrationAllWiseFilesCompleted As asReturnRegistrationAllWiseFilesCompletedEventHandler
        
        Public Event asUploadBillsOnCloudCompleted As asUploadBillsOnCloudCompletedEventHandler
        
        ''' <summary>
        ''' asUploadPartialFileOnPMSCLOUDCompleted and asUploadFileOnPMSCLOUDCompleted, above it,
        ''' are raised independently of each other.
        ''' </summary>
        Public Event asUploadPartialFileOnPMSCLOUDCompleted As asUploadPartialFileOnPMSCLOUDCompletedEventHandler
        
        Public Event asReturnListOfFileToRestoreCompleted As asReturnListOfFileToRestoreCompletedEventHandler
        
        ''' <summary>
        ''' asReturnListOfFileToRestore_MultiRegCompleted and asReturnListOfFileToRestoreCompleted
        ''' are two events; a handler on one hears nothing of the other.
        ''' </summary>
        Public Event asReturnListOfFileToRestore_MultiRegCompleted As asReturnListOfFileToRestore_MultiRegCompletedEventHandler
        
        Public Event JK_ReadCloudInfoDataCompleted As JK_ReadCloudInfoDataCompletedEventHandler
        
        Public Event JK_WriteCloudInfoDataCompleted As JK_WriteCloudInfoDataCompletedEventHandler
        
        
        Public Event asValidateGUIDFromSeverWithClientEndCompleted As asValidateGUIDFromSeverWithClientEndCompletedEventHandler
        
        Public Event asReturnValuesCompleted As asReturnValuesCompletedEventHandler
        
        Public Event mpReturnLinkAndFileNameAccordintToPrjTypeCompleted As mpReturnLinkAndFileNameAccordintToPrjTypeCompletedEventHandler
        
        Public Event mpCheckLicenceAndReturnPRjTypeCompleted As mpCheckLicenceAndReturnPRjTypeCompletedEventHandler
        
        Public Event mpReturnSMSAllotCompleted As mpReturnSMSAllotCompletedEventHandler
        
        Public Event mpReturnEcomWebsiteCompleted As mpReturnEcomWebsiteCompletedEventHandler
        
        Public Event asGetOTPCompleted As asGetOTPCompletedEventHandler
        
        Public Event asSaveOTPLogCompleted As asSaveOTPLogCompletedEventHandler
        
        Public Event dmUploadXMLFileToWebCompleted As dmUploadXMLFileToWebCompletedEventHandler
        
        Public Event dmSaveStockXmlToDBfileCompleted As dmSaveStockXmlToDBfileCompletedEventHandler
        
        Public Event dmChangeFlagForDeletedInvoicesCompleted As dmChangeFlagForDeletedInvoicesCompletedEventHandler
        
        Public Event dmGetBillSetNameCompleted As dmGetBillSetNameCompletedEventHandler
        
        Public Event dmDownloadBillSettingPmswCompleted As dmDownloadBillSettingPmswCompletedEventHandler
        
        Public Event dmAutoDownloadXmlFileToWndCompleted As dmAutoDownloadXmlFileToWndCompletedEventHandler
        
        Public Event dmAutoDownloadXmlFileToWnd_MoneyCompleted As dmAutoDownloadXmlFileToWnd_MoneyCompletedEventHandler
        
        ''' <summary>
        ''' The mpReturnTableDetails events from here on are one event per name, each with its own
        ''' delegate type. Code that wants every one of them must attach a handler to each
        ''' separately.
        ''' </summary>
        Public Event mpReturnTableDetailsCompleted As mpReturnTableDetailsCompletedEventHandler
        
        Public Event mpReturnTableDetailsMoneyCompleted As mpReturnTableDetailsMoneyCompletedEventHandler
        
        Public Event mpReturnTableDetailsPurchaseCompleted As mpReturnTableDetailsPurchaseCompletedEventHandler
        
        Public Event mpReturnTableDetailsTransferinCompleted As mpReturnTableDetailsTransferinCompletedEventHandler
        
        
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
        ''' mpMoveFileToProcessAfterDownloadCompleted here and mpMoveFileToProcessAfterDlndCompleted
        ''' further down are different events despite the similar names.
        ''' </summary>
        Public Event mpMoveFileToProcessAfterDownloadCompleted As mpMoveFileToProcessAfterDownloadCompletedEventHandler
        
        Public Event mpGetAdminAppPermissionCompleted As mpGetAdminAppPermissionCompletedEventHandler
        
        Public Event mpUploadOrderToXMLCompleted As mpUploadOrderToXMLCompletedEventHandler
        
        Public Event mpUploadOrderToDatabaseCompleted As mpUploadOrderToDatabaseCompletedEventHandler
        
        Public Event mpConstrCompleted As mpConstrCompletedEventHandler
        
        Public Event mpReturnTableDetailsGroupCompleted As mpReturnTableDetailsGroupCompletedEventHandler
        
        Public Event mpReturnTableDetailsFromXMlCompleted As mpReturnTableDetailsFromXMlCompletedEventHandler
        
        Public Event mpReturnTableDetailsSalesOperatorCompleted As mpReturnTableDetailsSalesOperatorCompletedEventHandler
        
        Public Event mpMoveFileToProcessAfterDlndCompleted As mpMoveFileToProcessAfterDlndCompletedEventHandler
        
        Public Event mpMoveFileToProcessAfterDlndOrdappCompleted As mpMoveFileToProcessAfterDlndOrdappCompletedEventHandler
        
        Public Event mpReturnCompanyDetailsCompleted As mpReturnCompanyDetailsCompletedEventHandler
        
        
        ''' <summary>
        ''' The Oth events that follow are declared apart from the like-named events above them. For
        ''' example, mpReturnTableDetailsStockOthCompleted does not share handlers with
        ''' mpReturnTableDetailsStockCompleted.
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
        ''' mpUploadMoneyreciptToXML_051116Completed and mpUploadMoneyreciptToXMLCompleted, on the
        ''' line above, are two events. The suffix is part of the name and must be written exactly
        ''' in Handles and AddHandler.
        ''' </summary>
        Public Event mpUploadMoneyreciptToXML_051116Completed As mpUploadMoneyreciptToXML_051116CompletedEventHandler
        
        Public Event mpUploadOrderToXMLWithBatchAndTaxdiscountCompleted As mpUploadOrderToXMLWithBatchAndTaxdiscountCompletedEventHandler
        
        Public Event dmSaveGstr1DataCompleted As dmSaveGstr1DataCompletedEventHandler
        
        Public Event dmUploadGSTFileToWebCompleted As dmUploadGSTFileToWebCompletedEventHandler
        
        Public Event dmSaveGstr2DataCompleted As dmSaveGstr2DataCompletedEventHandler
        
        ''' <summary>
        ''' An event can be removed safely only when no Handles clause or AddHandler statement
        ''' anywhere in the program still names it; such references fail to compile once the
        ''' declaration is gone.
        ''' </summary>
        Public Event asGetDetailsOfFirmByUniqueNoTagCompleted As asGetDetailsOfFirmByUniqueNoTagCompletedEventHandler
        
        
        '''<remarks/>
        Public Event pmsGetSizeInformationForCloudCompleted As pmsGetSizeInformationForCloudCompletedEventHandler
        
        '''<remarks/>
        Public Event mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompleted As mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEventHandler
        
        '''<remarks/>
        Public Event mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompleted As mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTableDetailsMasterAutoRefreshCompleted As mpReturnTableDetailsMasterAutoRefreshCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTableDetailsTransactionAutoRefreshCompleted As mpReturnTableDetailsTransactionAutoRefreshCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTableDetailsOthMasterAutoRefreshCompleted As mpReturnTableDetailsOthMasterAutoRefreshCompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTableDetailsMasterAutoRefresh1Completed As mpReturnTableDetailsMasterAutoRefresh1CompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTableDetailsTransactionAutoRefresh1Completed As mpReturnTableDetailsTransactionAutoRefresh1CompletedEventHandler
        
        '''<remarks/>
        Public Event mpReturnTableDetailsTransactionDetailAutoRefreshCompleted As mpReturnTableDetailsTransactionDetailAutoRefreshCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsGetLicInformationCompleted As pmsGetLicInformationCompletedEventHandler
        
    End Class
    
End Namespace
