' Holds the per-instance state of pmsWebService, a client proxy that inherits
' SoapHttpClientProtocol. It therefore exchanges SOAP messages over HTTP with the endpoint named
' by its Url property, under the pmsWebServiceSoap binding given in its attributes. Nearly all of
' that state is one SendOrPostCallback per remote operation, which is the delegate the base class
' calls when that operation's asynchronous call ends, plus one Boolean about default credentials.
' Every field is Private and belongs to an instance, so two proxy objects never share a callback
' or the flag. With Option Strict Off, late binding and implicit narrowing conversions compile
' anywhere in the file.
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
     System.Web.Services.WebServiceBindingAttribute(Name:="pmsWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class pmsWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' A SendOrPostCallback is a delegate that takes one Object. When it is passed as the
        ''' callback to InvokeAsync, the base class runs it through the AsyncOperation it creates at
        ''' call time. It therefore runs on the SynchronizationContext that was current when the
        ''' call began, such as a Windows Forms UI thread, and receives an InvokeCompletedEventArgs
        ''' holding Results, Error, Cancelled and UserState. Like every delegate field here, it
        ''' starts as Nothing, so code can test it and build the delegate once per proxy instead of
        ''' once per call.
        ''' </summary>
        Private mpWriteToTextFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoMobOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUpdateExtraInfoLicOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each UpdateExtraInfo operation (Mob, Email, Lic and MobEmail) has its own field. The
        ''' MobEmail field is not a combination of the Mob and Email fields, so changing the
        ''' delegate stored in any one of them leaves the other three unchanged.
        ''' </summary>
        Private mpUpdateExtraInfoMobEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SendMailOperationCompleted has no prefix, unlike its neighbours, but its type and role
        ''' are the same. A field's name is simply the operation name followed by
        ''' OperationCompleted, so search for the whole name when tracing how it is used.
        ''' </summary>
        Private SendMailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' mpSendSMS and mpSendSMSAll keep separate callbacks. If one delegate were stored in both
        ''' fields, both operations would finish in the same handler. That handler could then tell
        ''' them apart only through the UserState in its argument.
        ''' </summary>
        Private mpSendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpSendSMSAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpOpActiveAndOtpStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpOpActiveStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field and its event belong only to JK_pmsGetInformation.
        ''' pmsGetLicInformation and pmsGetSizeInformationForCloud further down each have
        ''' their own.
        ''' </summary>
        Private JK_pmsGetInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SendSMSAdmin, SendSMSAdminRegistration and SendMailAdminRegistration each hold a
        ''' separate delegate. A handler attached through one of them never receives another's
        ''' InvokeCompletedEventArgs unless the same delegate is stored in both.
        ''' </summary>
        Private SendSMSAdminOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMSAdminRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailAdminRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The fields ending in jk follow the same pattern. The suffix belongs to the name, so any
        ''' reference must use the full spelling. Dropping the suffix in a rename would leave
        ''' references that no longer compile.
        ''' </summary>
        Private SendMailWithMultiAttachmentjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileOnServerjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteFileOnServerjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mailCredentialjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Get_ProductjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateSmsActivationServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AutoUpdaterCredentialjkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailForSMSUtlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private jkRemoveFileOnPMSCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsReturnDesktopMailCredentialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asUploadPartialFileOnServer is a separate field from asUploadPartialFileOnPMSCLOUD
        ''' further down. Their names differ only in the last word, so check which one a change is
        ''' meant for.
        ''' </summary>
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
        ''' The _230621 field and the unsuffixed asUploadEcommerceProductImagesOnServer field each
        ''' hold a delegate, so the two asynchronous paths stay separate. Removing or replacing
        ''' either field affects only the operation whose name it carries.
        ''' </summary>
        Private asUploadEcommerceProductImagesOnServer_230621OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadEcommerceProductImagesOnServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetEcommTableListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three SafexPaymentFromOtherLoacation fields differ only in their trailing name
        ''' parts: _DataWithTextOnly, _RespClear_End and _RespClear. The order in which they are
        ''' declared has no effect on how the class behaves.
        ''' </summary>
        Private SafexPaymentFromOtherLoacation_DataWithTextOnlyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailElectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailWithAtt_CentralizedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadStatusEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCompanyNameEcomOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetOrderDatabaseNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOnlineReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletedDownloadedOnlineReceiptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMoneyWithDownloadStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asCheckAndCreateDatabaseForOrderApp and its _G060521 form are independent fields. A call
        ''' started under one name is completed through its own delegate, never the other's.
        ''' </summary>
        Private asCheckAndCreateDatabaseForOrderAppOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asCheckAndCreateDatabaseForOrderApp_G060521OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asCompareAndCreateNewFieldsInTablesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNoReplyCredentialsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLicenseWiseConnectionStringOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSGetRemainingSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' There are four asWSCheckServices fields: _G290515, the plain one, _G05042019 and
        ''' _G180914. Each is set and read on its own, so a handler written for one variant cannot
        ''' assume it sees another variant's results.
        ''' </summary>
        Private asWSCheckServices_G290515OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSCheckServicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSCheckServices_G05042019OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSCheckServices_G180914OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asWSSendClientSMS has _030715, plain and PROMOTIONAL fields here and a _NEW field
        ''' further down. Editing the delegate held by one does not carry over to the others.
        ''' </summary>
        Private asWSSendClientSMS_030715OperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSSendClientSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSSendClientSMSPROMOTIONALOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSGetOnlineSMSLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnMessageForClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReadValidSMSGatewayLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' mpSendSMSAndMailFromClient_Old and mpSendSMSAndMailFromClient are two distinct fields.
        ''' Match the suffix exactly when wiring a completion handler.
        ''' </summary>
        Private mpSendSMSAndMailFromClient_OldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpSendSMSAndMailFromClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnOneSMSAllotmentDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnAllSMSAllotmentDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Remain, Used, Allocated and Consumed totals each complete through their own
        ''' callback. If all four are started together, their handlers may run in any order, because
        ''' separate asynchronous requests end independently.
        ''' </summary>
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
        ''' The duplicate-licence and duplicate-user checks use separate fields. A result arriving
        ''' through one callback says nothing about the other check.
        ''' </summary>
        Private mpCheckDuplicateLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpCheckDuplicateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetClientsSMSDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnCurrentAllowmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSaveSMSDataIfSMSSentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asWSSendClientSMS_NEWOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadFileOnPMSCLOUDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnRegistrationListFromPMSCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnRegistrationWiseFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnRegistrationAllWiseFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadBillsOnCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asUploadPartialFileOnPMSCLOUDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnListOfFileToRestoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asReturnListOfFileToRestore_MultiRegOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' JK_ReadCloudInfoData and JK_WriteCloudInfoData finish through different delegates. A
        ''' read and a write started back to back may complete in either order, so a handler for the
        ''' read cannot assume it sees data the write has already stored.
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
        ''' asGetOTP and asSaveOTPLog are separate asynchronous operations. The base class does not
        ''' chain them, so any needed order has to be enforced by the code that starts them.
        ''' </summary>
        Private asGetOTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asSaveOTPLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmUploadXMLFileToWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmSaveStockXmlToDBfileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmChangeFlagForDeletedInvoicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmGetBillSetNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmDownloadBillSettingPmswOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' dmAutoDownloadXmlFileToWnd and its _Money form each keep their own delegate.
        ''' </summary>
        Private dmAutoDownloadXmlFileToWndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmAutoDownloadXmlFileToWnd_MoneyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The thirteen mpReturnTableDetails fields from here through Operator differ only by the
        ''' table word in their names. Each is a distinct delegate slot, and their declaration order
        ''' carries no meaning.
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
        ''' mpMoveFileToProcessAfterDlndOrdapp are three different fields despite their similar
        ''' names.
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
        
        ''' <summary>
        ''' The Oth variants of StockOth, ProductOth, PartyOth and GroupOth sit beside their plain
        ''' counterparts as separate fields. Neither form of a pair shares a delegate with the
        ''' other.
        ''' </summary>
        Private mpReturnTableDetailsStockOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsProductOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsPartyOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsGroupOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToXMLWithBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsFromXMlWithNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsAllOthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpAdminNotificationToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpOrderNotificationToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmFetchUpdateInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmSetUpdateInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsFromAllOthOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' mpUploadMoneyreciptToXML and its _051116 form are independent. A change to one
        ''' completion path leaves the other as it is.
        ''' </summary>
        Private mpUploadMoneyreciptToXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadMoneyreciptToXML_051116OperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToXMLWithBatchAndTaxdiscountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' dmSaveGstr1Data, dmUploadGSTFileToWeb and dmSaveGstr2Data each complete through their
        ''' own callback. Starting one does not start or wait for the others.
        ''' </summary>
        Private dmSaveGstr1DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmUploadGSTFileToWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private dmSaveGstr2DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private asGetDetailsOfFirmByUniqueNoTagOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsGetSizeInformationForCloudOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpUploadPOrderToXMLWithBatchAndTaxdiscountSchemeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The AutoRefresh fields and their AutoRefresh1 counterparts are separate. Their handlers
        ''' run whenever each request ends, not in declaration order.
        ''' </summary>
        Private mpReturnTableDetailsMasterAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransactionAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsOthMasterAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsMasterAutoRefresh1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransactionAutoRefresh1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private mpReturnTableDetailsTransactionDetailAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' pmsGetLicInformation completes through pmsGetLicInformationCompleted only. It
        ''' shares nothing with JK_pmsGetInformation.
        ''' </summary>
        Private pmsGetLicInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Boolean fields start as False in Visual Basic, so until code assigns this field, the
        ''' proxy counts UseDefaultCredentials as not chosen explicitly. It is a plain field,
        ''' distinct from the base class's UseDefaultCredentials property. Setting or reading it
        ''' changes no credentials by itself; only code that checks it acts on its value.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
    End Class
    
End Namespace
