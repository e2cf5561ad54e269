Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="dorlelioWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class dorlelioWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each SendOrPostCallback field below belongs to exactly one web method of the
        ''' asynchronous call pattern. When an asynchronous call finishes, SoapHttpClientProtocol
        ''' posts its result through the SynchronizationContext captured when the call started,
        ''' using this delegate. In Windows Forms that context is the UI thread's, so a call started
        ''' from a form raises its Completed event back on the UI thread, where handlers may touch
        ''' controls directly. A call started from a worker thread has no such context, and its
        ''' event runs on a pool thread. Every field starts as Nothing and must hold a delegate
        ''' before it is handed to the library.
        ''' </summary>
        Private mpWriteToTextFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoMobOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoLicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoMobEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Several calls may be pending on one proxy at the same time. The library matches each
        ''' completion to its call by userState, and it rejects a second pending call that reuses a
        ''' userState still in flight, including two calls that both pass Nothing. CancelAsync also
        ''' selects the call to cancel by that userState.
        ''' </summary>
        Private SendMailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpSendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpSendSMSAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpOpActiveAndOtpStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpOpActiveStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field and its event belong only to JK_dorlelioGetInformation.
        ''' dorlelioGetLicInformation and dorlelioGetSizeInformationForCloud further down each have
        ''' their own.
        ''' </summary>
        Private JK_dorlelioGetInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMSAdminOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMSAdminRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailAdminRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailWithMultiAttachmentjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileOnServerjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteFileOnServerjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mailCredentialjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Get_ProductjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateSmsActivationServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AutoUpdaterCredentialjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailForSMSUtlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private jkRemoveFileOnDORLELIOCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dorlelioReturnDesktopMailCredentialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadPartialFileOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private JK_WSCheckpmsdriveServicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private JK_WSChangepmsdrivePwdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private JK_WSPasswordProtectionUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private JK_SendCustomMailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReadBillOnCloudLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asCheckBillOnCloudActivationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadEcommerceFileOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUpdateEcommerceDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetEcommDataUploadPathOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _230621 entry and the entry without a suffix are separate operations with separate
        ''' completion paths. Choosing between them decides which event reports the upload.
        ''' </summary>
        Private asUploadEcommerceProductImagesOnServer_230621OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadEcommerceProductImagesOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetEcommTableListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three SafexPaymentFromOtherLoacation_DataWithTextOnly entries are distinct
        ''' operations despite the shared prefix. Each one completes only through its own field and
        ''' its own event.
        ''' </summary>
        Private SafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailElectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailWithAtt_CentralizedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The e-commerce order entries are independent calls: fetching orders, updating their
        ''' download status and checking the company name. A caller that wants the status update to
        ''' follow the fetch has to start it from the GetEcomOrder completion.
        ''' </summary>
        Private GetEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadStatusEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCompanyNameEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetOrderDatabaseNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receipt download, deletion of downloaded receipts and the money download-status update
        ''' each complete separately. Nothing here makes one wait for another.
        ''' </summary>
        Private GetOnlineReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletedDownloadedOnlineReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMoneyWithDownloadStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asCheckAndCreateDatabaseForOrderAppOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This entry and asCheckAndCreateDatabaseForOrderApp above it are different web methods.
        ''' Each raises only its own Completed event.
        ''' </summary>
        Private asCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asCompareAndCreateNewFieldsInTablesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNoReplyCredentialsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLicenseWiseConnectionStringOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSGetRemainingSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asWSCheckServices_G290515, asWSCheckServices, asWSCheckServices_G05042019 and
        ''' asWSCheckServices_G180914 are four separate web methods, each with its own callback. A
        ''' handler on one of their Completed events hears nothing from the other three.
        ''' </summary>
        Private asWSCheckServices_G290515OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSCheckServicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSCheckServices_G05042019OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSCheckServices_G180914OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asWSSendClientSMS_030715, asWSSendClientSMS, asWSSendClientSMSPROMOTIONAL and
        ''' asWSSendClientSMS_NEW each have their own callback and event. A completion from one is
        ''' never reported through another.
        ''' </summary>
        Private asWSSendClientSMS_030715OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSSendClientSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSSendClientSMSPROMOTIONALOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSGetOnlineSMSLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnMessageForClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReadValidSMSGatewayLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' mpSendSMSAndMailFromClient_Old and mpSendSMSAndMailFromClient are two operations, not
        ''' two steps of one. Each finishes only through its own event.
        ''' </summary>
        Private mpSendSMSAndMailFromClient_OldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpSendSMSAndMailFromClientOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The SMS count queries are mpReturnTotalNoOfSmsRemain, Used, Allocated and Consumed, plus
        ''' the allotment detail calls. Each is a separate operation, so figures read through
        ''' different events can reflect different moments on the server.
        ''' </summary>
        Private mpReturnOneSMSAllotmentDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnAllSMSAllotmentDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTotalNoOfSmsRemainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTotalNoOfSmsUsedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTotalNoOfSmsAllocatedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTotalNoOfSmsConsumedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetFileUploadInformationForDesktopOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSendMailFromClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadFileOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSendSMSFromClientInvoicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetMaxLimitOFSMSForCPanelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSaveSMSHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The duplicate licence check and the duplicate user check are independent calls. Each
        ''' answers only through its own event.
        ''' </summary>
        Private mpCheckDuplicateLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpCheckDuplicateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetClientsSMSDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnCurrentAllowmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSaveSMSDataIfSMSSentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSSendClientSMS_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadFileOnPMSCLOUDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnRegistrationListFromDORLELIOCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnRegistrationWiseFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnRegistrationAllWiseFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The cloud upload operations are asUploadBillsOnCloud, asUploadPartialFileOnPMSCLOUD,
        ''' asUploadFileOnPMSCLOUD and asUploadPartialFileOnServer. Each reports through its own
        ''' event only.
        ''' </summary>
        Private asUploadBillsOnCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadPartialFileOnPMSCLOUDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The restore file list has a single-registration form and a _MultiReg form. These are
        ''' separate operations with separate events.
        ''' </summary>
        Private asReturnListOfFileToRestoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnListOfFileToRestore_MultiRegOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' JK_ReadCloudInfoData and JK_WriteCloudInfoData are separate asynchronous calls. A read
        ''' started while a write is still pending may complete before that write does.
        ''' </summary>
        Private JK_ReadCloudInfoDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private JK_WriteCloudInfoDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asValidateGUIDFromSeverWithClientEndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnLinkAndFileNameAccordintToPrjTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpCheckLicenceAndReturnPRjTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnSMSAllotOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnEcomWebsiteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asGetOTP and asSaveOTPLog are separate calls. A log written before the OTP call has
        ''' finished does not wait for it.
        ''' </summary>
        Private asGetOTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSaveOTPLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmUploadXMLFileToWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmSaveStockXmlToDBfileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmChangeFlagForDeletedInvoicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmGetBillSetNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmDownloadBillSettingPmswOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmAutoDownloadXmlFileToWndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmAutoDownloadXmlFileToWnd_MoneyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Every mpReturnTableDetails variant, from Money through Operator and the Oth and FromXMl
        ''' forms further down, has a dedicated callback and event. Starting several table reads at
        ''' once gives one separate completion per table, in no fixed order.
        ''' </summary>
        Private mpReturnTableDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsMoneyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsPurchaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransferinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransferoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsJournalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsVoucherOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsCreditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsDebitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsStockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsPartyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsOperatorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' mpMoveFileToProcessAfterDownload, mpMoveFileToProcessAfterDlnd and
        ''' mpMoveFileToProcessAfterDlndOrdapp are three operations. Each completes through its own
        ''' event only.
        ''' </summary>
        Private mpMoveFileToProcessAfterDownloadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpGetAdminAppPermissionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToDatabaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpConstrOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsFromXMlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsSalesOperatorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpMoveFileToProcessAfterDlndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpMoveFileToProcessAfterDlndOrdappOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnCompanyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsStockOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsProductOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsPartyOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsGroupOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToXMLWithBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsFromXMlWithNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsAllOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpAdminNotificationToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpOrderNotificationToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' dmFetchUpdateInfo and dmSetUpdateInfo complete through different events. A fetch started
        ''' right after a set may return before the set has been applied.
        ''' </summary>
        Private dmFetchUpdateInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmSetUpdateInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsFromAllOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadMoneyreciptToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _051116 upload and mpUploadMoneyreciptToXML complete through different events. A
        ''' handler for one never sees the other's result.
        ''' </summary>
        Private mpUploadMoneyreciptToXML_051116OperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' dmSaveGstr1Data, dmUploadGSTFileToWeb and dmSaveGstr2Data are three independent
        ''' operations. Their completions arrive through three separate events.
        ''' </summary>
        Private dmSaveGstr1DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmUploadGSTFileToWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmSaveGstr2DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetDetailsOfFirmByUniqueNoTagOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dorlelioGetSizeInformationForCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The two TaxdiscountScheme uploads differ by one letter: mpUploadOrderToXML… and
        ''' mpUploadPOrderToXML…. They are separate operations with separate callback fields.
        ''' </summary>
        Private mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The AutoRefresh entries come in plain and "1" forms: MasterAutoRefresh next to
        ''' MasterAutoRefresh1, and TransactionAutoRefresh next to TransactionAutoRefresh1. Each
        ''' form is its own operation with its own callback field.
        ''' </summary>
        Private mpReturnTableDetailsMasterAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransactionAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsOthMasterAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsMasterAutoRefresh1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransactionAutoRefresh1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' dorlelioGetLicInformation completes through dorlelioGetLicInformationCompleted only. It
        ''' shares nothing with JK_dorlelioGetInformation.
        ''' </summary>
        Private dorlelioGetLicInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dorlelioUpdateDownlmOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last operation callback in the list, together with mpSendMailAdmin1All
        ''' below. Any new operation needs its own field of this type and its own matching event.
        ''' </summary>
        Private mpPerformNewRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpSendMailAdmin1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Starts False, as every Boolean field does, so any check of it reads "not set explicitly"
        ''' until something assigns True. It only records whether the caller chose a credentials
        ''' setting. It is separate from the UseDefaultCredentials value itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Each Completed event pairs with the callback field of the same stem: mpWriteToTextFile
        ''' uses mpWriteToTextFileOperationCompleted, raises mpWriteToTextFileCompleted and takes
        ''' mpWriteToTextFileCompletedEventHandler. The three names are tied only by spelling, so
        ''' renaming one side renames none of the others. These events fire only for the
        ''' asynchronous form of a call. A blocking call returns its value or throws directly, and
        ''' no event is raised. With no handler attached, RaiseEvent does nothing, so the result of
        ''' an asynchronous call with no subscriber is simply dropped.
        ''' </summary>
        Public Event mpWriteToTextFileCompleted As mpWriteToTextFileCompletedEventHandler
        
        ''' <summary>
        ''' The library still delivers a failed or cancelled SOAP request through the same Completed
        ''' event. A handler must therefore test for an error or cancellation before it uses any
        ''' result.
        ''' </summary>
        Public Event mpUpdateExtraInfoMobCompleted As mpUpdateExtraInfoMobCompletedEventHandler
        
        Public Event mpUpdateExtraInfoEmailCompleted As mpUpdateExtraInfoEmailCompletedEventHandler
        
        Public Event mpUpdateExtraInfoLicCompleted As mpUpdateExtraInfoLicCompletedEventHandler
        
        Public Event mpUpdateExtraInfoMobEmailCompleted As mpUpdateExtraInfoMobEmailCompletedEventHandler
        
        ''' <summary>
        ''' When several asynchronous calls are outstanding, their Completed events arrive in
        ''' whatever order the server replies. Starting SendMail before mpSendSMS does not make
        ''' SendMailCompleted fire first.
        ''' </summary>
        Public Event SendMailCompleted As SendMailCompletedEventHandler
        
        Public Event mpSendSMSCompleted As mpSendSMSCompletedEventHandler
        
        Public Event mpSendSMSAllCompleted As mpSendSMSAllCompletedEventHandler
        
        Public Event mpOpActiveAndOtpStatusCompleted As mpOpActiveAndOtpStatusCompletedEventHandler
        
        Public Event mpOpActiveStatusCompleted As mpOpActiveStatusCompletedEventHandler
        
        Public Event JK_dorlelioGetInformationCompleted As JK_dorlelioGetInformationCompletedEventHandler
        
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
        
        Public Event SendMailForSMSUtlCompleted As SendMailForSMSUtlCompletedEventHandler
        
        Public Event jkRemoveFileOnDORLELIOCloudCompleted As jkRemoveFileOnDORLELIOCloudCompletedEventHandler
        
        Public Event dorlelioReturnDesktopMailCredentialCompleted As dorlelioReturnDesktopMailCredentialCompletedEventHandler
        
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
        
        Public Event asUploadEcommerceProductImagesOnServer_230621Completed As asUploadEcommerceProductImagesOnServer_230621CompletedEventHandler
        
        Public Event asUploadEcommerceProductImagesOnServerCompleted As asUploadEcommerceProductImagesOnServerCompletedEventHandler
        
        Public Event asGetEcommTableListCompleted As asGetEcommTableListCompletedEventHandler
        
        ''' <summary>
        ''' This event, the _RespClear_End event and the _RespClear event are raised independently.
        ''' A caller that needs all three results must track each one separately.
        ''' </summary>
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnlyCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEventHandler
        
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEventHandler
        
        Public Event SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompleted As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompletedEventHandler
        
        Public Event SendMailElectionCompleted As SendMailElectionCompletedEventHandler
        
        Public Event SendMailWithAtt_CentralizedCompleted As SendMailWithAtt_CentralizedCompletedEventHandler
        
        ''' <summary>
        ''' GetEcomOrderCompleted fires once per asynchronous fetch. Starting
        ''' UpdateDownloadStatusEcomOrder before this event arrives means the two requests run in no
        ''' guaranteed order on the server.
        ''' </summary>
        Public Event GetEcomOrderCompleted As GetEcomOrderCompletedEventHandler
        
        Public Event UpdateDownloadStatusEcomOrderCompleted As UpdateDownloadStatusEcomOrderCompletedEventHandler
        
        Public Event CheckCompanyNameEcomOrderCompleted As CheckCompanyNameEcomOrderCompletedEventHandler
        
        Public Event asGetOrderDatabaseNameCompleted As asGetOrderDatabaseNameCompletedEventHandler
        
        ''' <summary>
        ''' If deletion of downloaded receipts is started from this handler, it runs only after the
        ''' fetch has finished. Started elsewhere, it may reach the server first.
        ''' </summary>
        Public Event GetOnlineReceiptCompleted As GetOnlineReceiptCompletedEventHandler
        
        Public Event DeletedDownloadedOnlineReceiptCompleted As DeletedDownloadedOnlineReceiptCompletedEventHandler
        
        Public Event UpdateMoneyWithDownloadStatusCompleted As UpdateMoneyWithDownloadStatusCompletedEventHandler
        
        Public Event asCheckAndCreateDatabaseForOrderAppCompleted As asCheckAndCreateDatabaseForOrderAppCompletedEventHandler
        
        Public Event asCheckAndCreateDatabaseForOrderApp_G060521Completed As asCheckAndCreateDatabaseForOrderApp_G060521CompletedEventHandler
        
        Public Event asCompareAndCreateNewFieldsInTablesCompleted As asCompareAndCreateNewFieldsInTablesCompletedEventHandler
        
        Public Event GetNoReplyCredentialsCompleted As GetNoReplyCredentialsCompletedEventHandler
        
        Public Event GetLicenseWiseConnectionStringCompleted As GetLicenseWiseConnectionStringCompletedEventHandler
        
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        Public Event asWSGetRemainingSMSCompleted As asWSGetRemainingSMSCompletedEventHandler
        
        ''' <summary>
        ''' A handler must be attached to the event whose name matches the method actually started.
        ''' Subscribing to asWSCheckServicesCompleted and then starting asWSCheckServices_G180914
        ''' leaves the handler silent.
        ''' </summary>
        Public Event asWSCheckServices_G290515Completed As asWSCheckServices_G290515CompletedEventHandler
        
        Public Event asWSCheckServicesCompleted As asWSCheckServicesCompletedEventHandler
        
        Public Event asWSCheckServices_G05042019Completed As asWSCheckServices_G05042019CompletedEventHandler
        
        Public Event asWSCheckServices_G180914Completed As asWSCheckServices_G180914CompletedEventHandler
        
        Public Event asWSSendClientSMS_030715Completed As asWSSendClientSMS_030715CompletedEventHandler
        
        Public Event asWSSendClientSMSCompleted As asWSSendClientSMSCompletedEventHandler
        
        Public Event asWSSendClientSMSPROMOTIONALCompleted As asWSSendClientSMSPROMOTIONALCompletedEventHandler
        
        Public Event asWSGetOnlineSMSLinkCompleted As asWSGetOnlineSMSLinkCompletedEventHandler
        
        Public Event asReturnMessageForClientCompleted As asReturnMessageForClientCompletedEventHandler
        
        Public Event mpReadValidSMSGatewayLinkCompleted As mpReadValidSMSGatewayLinkCompletedEventHandler
        
        Public Event mpSendSMSAndMailFromClient_OldCompleted As mpSendSMSAndMailFromClient_OldCompletedEventHandler
        
        Public Event mpSendSMSAndMailFromClientCompleted As mpSendSMSAndMailFromClientCompletedEventHandler
        
        Public Event mpReturnOneSMSAllotmentDetailCompleted As mpReturnOneSMSAllotmentDetailCompletedEventHandler
        
        Public Event mpReturnAllSMSAllotmentDetailCompleted As mpReturnAllSMSAllotmentDetailCompletedEventHandler
        
        ''' <summary>
        ''' Figures taken from this event and from the Used or Allocated events come from separate
        ''' requests. They need not add up with one another if SMS were sent in between.
        ''' </summary>
        Public Event mpReturnTotalNoOfSmsRemainCompleted As mpReturnTotalNoOfSmsRemainCompletedEventHandler
        
        Public Event mpReturnTotalNoOfSmsUsedCompleted As mpReturnTotalNoOfSmsUsedCompletedEventHandler
        
        Public Event mpReturnTotalNoOfSmsAllocatedCompleted As mpReturnTotalNoOfSmsAllocatedCompletedEventHandler
        
        Public Event mpReturnTotalNoOfSmsConsumedCompleted As mpReturnTotalNoOfSmsConsumedCompletedEventHandler
        
        Public Event asGetFileUploadInformationForDesktopCompleted As asGetFileUploadInformationForDesktopCompletedEventHandler
        
        Public Event asSendMailFromClientCompleted As asSendMailFromClientCompletedEventHandler
        
        Public Event asUploadFileOnServerCompleted As asUploadFileOnServerCompletedEventHandler
        
        Public Event asSendSMSFromClientInvoicesCompleted As asSendSMSFromClientInvoicesCompletedEventHandler
        
        Public Event asGetMaxLimitOFSMSForCPanelCompleted As asGetMaxLimitOFSMSForCPanelCompletedEventHandler
        
        Public Event asSaveSMSHistoryCompleted As asSaveSMSHistoryCompletedEventHandler
        
        ''' <summary>
        ''' A registration flow that needs both answers must wait for this event and for
        ''' mpCheckDuplicateUserCompleted.
        ''' </summary>
        Public Event mpCheckDuplicateLicenceCompleted As mpCheckDuplicateLicenceCompletedEventHandler
        
        Public Event mpCheckDuplicateUserCompleted As mpCheckDuplicateUserCompletedEventHandler
        
        Public Event asGetClientsSMSDetailsCompleted As asGetClientsSMSDetailsCompletedEventHandler
        
        Public Event mpReturnCurrentAllowmentCompleted As mpReturnCurrentAllowmentCompletedEventHandler
        
        Public Event asSaveSMSDataIfSMSSentCompleted As asSaveSMSDataIfSMSSentCompletedEventHandler
        
        Public Event asWSSendClientSMS_NEWCompleted As asWSSendClientSMS_NEWCompletedEventHandler
        
        Public Event asUploadFileOnPMSCLOUDCompleted As asUploadFileOnPMSCLOUDCompletedEventHandler
        
        Public Event asReturnRegistrationListFromDORLELIOCloudCompleted As asReturnRegistrationListFromDORLELIOCloudCompletedEventHandler
        
        Public Event asReturnRegistrationWiseFilesCompleted As asReturnRegistrationWiseFilesCompletedEventHandler
        
        Public Event asReturnRegistrationAllWiseFilesCompleted As asReturnRegistrationAllWiseFilesCompletedEventHandler
        
        Public Event asUploadBillsOnCloudCompleted As asUploadBillsOnCloudCompletedEventHandler
        
        Public Event asUploadPartialFileOnPMSCLOUDCompleted As asUploadPartialFileOnPMSCLOUDCompletedEventHandler
        
        Public Event asReturnListOfFileToRestoreCompleted As asReturnListOfFileToRestoreCompletedEventHandler
        
        Public Event asReturnListOfFileToRestore_MultiRegCompleted As asReturnListOfFileToRestore_MultiRegCompletedEventHandler
        
        ''' <summary>
        ''' This event can come before JK_WriteCloudInfoDataCompleted even when the write was
        ''' started first, since replies are not ordered.
        ''' </summary>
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
        ''' Handlers for these table-detail events can run one after another in any order. Code that
        ''' merges their results must not assume that an earlier-started table arrives first.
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
        ''' Code that moves a file after a download and waits for this event must wait on the same
        ''' variant it called. The two Dlnd forms raise different events.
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
        
        Public Event mpReturnTableDetailsStockOthCompleted As mpReturnTableDetailsStockOthCompletedEventHandler
        
        Public Event mpReturnTableDetailsProductOthCompleted As mpReturnTableDetailsProductOthCompletedEventHandler
        
        Public Event mpReturnTableDetailsPartyOthCompleted As mpReturnTableDetailsPartyOthCompletedEventHandler
        
        Public Event mpReturnTableDetailsGroupOthCompleted As mpReturnTableDetailsGroupOthCompletedEventHandler
        
        Public Event mpUploadOrderToXMLWithBatchCompleted As mpUploadOrderToXMLWithBatchCompletedEventHandler
        
        Public Event mpReturnTableDetailsFromXMlWithNameCompleted As mpReturnTableDetailsFromXMlWithNameCompletedEventHandler
        
        Public Event mpReturnTableDetailsAllOthCompleted As mpReturnTableDetailsAllOthCompletedEventHandler
        
        Public Event mpAdminNotificationToXMLCompleted As mpAdminNotificationToXMLCompletedEventHandler
        
        Public Event mpOrderNotificationToXMLCompleted As mpOrderNotificationToXMLCompletedEventHandler
        
        ''' <summary>
        ''' This event says nothing about any dmSetUpdateInfo call that is still pending.
        ''' </summary>
        Public Event dmFetchUpdateInfoCompleted As dmFetchUpdateInfoCompletedEventHandler
        
        Public Event dmSetUpdateInfoCompleted As dmSetUpdateInfoCompletedEventHandler
        
        Public Event mpReturnTableDetailsFromAllOthCompleted As mpReturnTableDetailsFromAllOthCompletedEventHandler
        
        Public Event mpUploadMoneyreciptToXMLCompleted As mpUploadMoneyreciptToXMLCompletedEventHandler
        
        Public Event mpUploadMoneyreciptToXML_051116Completed As mpUploadMoneyreciptToXML_051116CompletedEventHandler
        
        Public Event mpUploadOrderToXMLWithBatchAndTaxdiscountCompleted As mpUploadOrderToXMLWithBatchAndTaxdiscountCompletedEventHandler
        
        ''' <summary>
        ''' A caller that must save the data before uploading the file has to chain the second call
        ''' from this handler. Starting both at once gives no order.
        ''' </summary>
        Public Event dmSaveGstr1DataCompleted As dmSaveGstr1DataCompletedEventHandler
        
        Public Event dmUploadGSTFileToWebCompleted As dmUploadGSTFileToWebCompletedEventHandler
        
        Public Event dmSaveGstr2DataCompleted As dmSaveGstr2DataCompletedEventHandler
        
        Public Event asGetDetailsOfFirmByUniqueNoTagCompleted As asGetDetailsOfFirmByUniqueNoTagCompletedEventHandler
        
        Public Event dorlelioGetSizeInformationForCloudCompleted As dorlelioGetSizeInformationForCloudCompletedEventHandler
        
        ''' <summary>
        ''' Subscribe to the event whose name matches the upload method actually started. The "P"
        ''' form and the plain form never share completions.
        ''' </summary>
        Public Event mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompleted As mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEventHandler
        
        Public Event mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompleted As mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeCompletedEventHandler
        
        ''' <summary>
        ''' A screen that refreshes through both the plain and the "1" form must subscribe to both
        ''' events. Each event reports only its own call.
        ''' </summary>
        Public Event mpReturnTableDetailsMasterAutoRefreshCompleted As mpReturnTableDetailsMasterAutoRefreshCompletedEventHandler
        
        Public Event mpReturnTableDetailsTransactionAutoRefreshCompleted As mpReturnTableDetailsTransactionAutoRefreshCompletedEventHandler
        
        Public Event mpReturnTableDetailsOthMasterAutoRefreshCompleted As mpReturnTableDetailsOthMasterAutoRefreshCompletedEventHandler
        
        Public Event mpReturnTableDetailsMasterAutoRefresh1Completed As mpReturnTableDetailsMasterAutoRefresh1CompletedEventHandler
        
        Public Event mpReturnTableDetailsTransactionAutoRefresh1Completed As mpReturnTableDetailsTransactionAutoRefresh1CompletedEventHandler
        
        Public Event mpReturnTableDetailsTransactionDetailAutoRefreshCompleted As mpReturnTableDetailsTransactionDetailAutoRefreshCompletedEventHandler
        
        Public Event dorlelioGetLicInformationCompleted As dorlelioGetLicInformationCompletedEventHandler
        
        Public Event dorlelioUpdateDownlmCompleted As dorlelioUpdateDownlmCompletedEventHandler
        
        Public Event mpPerformNewRequestCompleted As mpPerformNewRequestCompletedEventHandler
        
        ''' <summary>
        ''' An event added for a new operation must follow the same naming as its callback field, so
        ''' that the two stay paired by stem.
        ''' </summary>
        Public Event mpSendMailAdmin1AllCompleted As mpSendMailAdmin1AllCompletedEventHandler
        
    End Class
    
End Namespace
