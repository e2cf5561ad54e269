Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pmsservice
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendMailCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asCompareAndCreateNewFieldsInTablesCompletedEventHandler(ByVal sender As Object, ByVal e As asCompareAndCreateNewFieldsInTablesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendMailElectionCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailElectionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asCheckBillOnCloudActivationCompletedEventHandler(ByVal sender As Object, ByVal e As asCheckBillOnCloudActivationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetDetailsOfFirmByUniqueNoTagCompletedEventHandler(ByVal sender As Object, ByVal e As asGetDetailsOfFirmByUniqueNoTagCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendMailAdminRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailAdminRegistrationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendSMSAdminRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSAdminRegistrationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnRegistrationWiseFilesCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnRegistrationWiseFilesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendSMSAdminCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSAdminCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnRegistrationListFromPMSCloudCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnRegistrationListFromPMSCloudCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendMailWithMultiAttachmentjkCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailWithMultiAttachmentjkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendMailWithAtt_CentralizedCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailWithAtt_CentralizedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSCheckServices_G05042019CompletedEventHandler(ByVal sender As Object, ByVal e As asWSCheckServices_G05042019CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub DeleteFileOnServerjkCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteFileOnServerjkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_WSCheckpmsdriveServicesCompletedEventHandler(ByVal sender As Object, ByVal e As JK_WSCheckpmsdriveServicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSCheckServices_G290515CompletedEventHandler(ByVal sender As Object, ByVal e As asWSCheckServices_G290515CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSCheckServicesCompletedEventHandler(ByVal sender As Object, ByVal e As asWSCheckServicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub UploadFileOnServerjkCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileOnServerjkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnMessageForClientCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnMessageForClientCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub UpdateDownloadStatusEcomOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadStatusEcomOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub DeletedDownloadedOnlineReceiptCompletedEventHandler(ByVal sender As Object, ByVal e As DeletedDownloadedOnlineReceiptCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetClientsSMSDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As asGetClientsSMSDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetEcommTableListCompletedEventHandler(ByVal sender As Object, ByVal e As asGetEcommTableListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetFileUploadInformationForDesktopCompletedEventHandler(ByVal sender As Object, ByVal e As asGetFileUploadInformationForDesktopCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEventHandler(ByVal sender As Object, ByVal e As SafexPaymentFromOtherLoacation_DataWithTextOnlyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompletedEventHandler(ByVal sender As Object, ByVal e As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClearCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEventHandler(ByVal sender As Object, ByVal e As SafexPaymentFromOtherLoacation_DataWithTextOnly_RespClear_EndCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsJournalCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsJournalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsDebitCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsDebitCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsCreditCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsCreditCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsOperatorCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsOperatorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsGroupCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsGroupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsGroupOthCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsGroupOthCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsAllOthCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsAllOthCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsOthMasterAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsOthMasterAutoRefreshCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsMasterAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsMasterAutoRefreshCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsMasterAutoRefresh1CompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsMasterAutoRefresh1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsMoneyCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsMoneyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsFromAllOthCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsFromAllOthCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsFromXMlCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsFromXMlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnTableDetailsFromXMlWithNameCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnTableDetailsFromXMlWithNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpCheckDuplicateUserCompletedEventHandler(ByVal sender As Object, ByVal e As mpCheckDuplicateUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpCheckDuplicateLicenceCompletedEventHandler(ByVal sender As Object, ByVal e As mpCheckDuplicateLicenceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnSMSAllotCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnSMSAllotCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnCurrentAllowmentCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnCurrentAllowmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnAllSMSAllotmentDetailCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnAllSMSAllotmentDetailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpPerformNewRequestCompletedEventHandler(ByVal sender As Object, ByVal e As mpPerformNewRequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpOpActiveStatusCompletedEventHandler(ByVal sender As Object, ByVal e As mpOpActiveStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpOpActiveAndOtpStatusCompletedEventHandler(ByVal sender As Object, ByVal e As mpOpActiveAndOtpStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpCheckLicenceAndReturnPRjTypeCompletedEventHandler(ByVal sender As Object, ByVal e As mpCheckLicenceAndReturnPRjTypeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUpdateEcommerceDataCompletedEventHandler(ByVal sender As Object, ByVal e As asUpdateEcommerceDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSSendClientSMSPROMOTIONALCompletedEventHandler(ByVal sender As Object, ByVal e As asWSSendClientSMSPROMOTIONALCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asSendSMSFromClientInvoicesCompletedEventHandler(ByVal sender As Object, ByVal e As asSendSMSFromClientInvoicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asSendMailFromClientCompletedEventHandler(ByVal sender As Object, ByVal e As asSendMailFromClientCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmAutoDownloadXmlFileToWnd_MoneyCompletedEventHandler(ByVal sender As Object, ByVal e As dmAutoDownloadXmlFileToWnd_MoneyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmAutoDownloadXmlFileToWndCompletedEventHandler(ByVal sender As Object, ByVal e As dmAutoDownloadXmlFileToWndCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmUploadXMLFileToWebCompletedEventHandler(ByVal sender As Object, ByVal e As dmUploadXMLFileToWebCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmChangeFlagForDeletedInvoicesCompletedEventHandler(ByVal sender As Object, ByVal e As dmChangeFlagForDeletedInvoicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub CheckCompanyNameEcomOrderCompletedEventHandler(ByVal sender As Object, ByVal e As CheckCompanyNameEcomOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetEcomOrderCompletedEventHandler(ByVal sender As Object, ByVal e As GetEcomOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmSaveStockXmlToDBfileCompletedEventHandler(ByVal sender As Object, ByVal e As dmSaveStockXmlToDBfileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmDownloadBillSettingPmswCompletedEventHandler(ByVal sender As Object, ByVal e As dmDownloadBillSettingPmswCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmUploadGSTFileToWebCompletedEventHandler(ByVal sender As Object, ByVal e As dmUploadGSTFileToWebCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmSaveGstr1DataCompletedEventHandler(ByVal sender As Object, ByVal e As dmSaveGstr1DataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmSaveGstr2DataCompletedEventHandler(ByVal sender As Object, ByVal e As dmSaveGstr2DataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmSetUpdateInfoCompletedEventHandler(ByVal sender As Object, ByVal e As dmSetUpdateInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmFetchUpdateInfoCompletedEventHandler(ByVal sender As Object, ByVal e As dmFetchUpdateInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mailCredentialjkCompletedEventHandler(ByVal sender As Object, ByVal e As mailCredentialjkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub AutoUpdaterCredentialjkCompletedEventHandler(ByVal sender As Object, ByVal e As AutoUpdaterCredentialjkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetNoReplyCredentialsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNoReplyCredentialsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_pmsGetInformationCompletedEventHandler(ByVal sender As Object, ByVal e As JK_pmsGetInformationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSGetOnlineSMSLinkCompletedEventHandler(ByVal sender As Object, ByVal e As asWSGetOnlineSMSLinkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSGetRemainingSMSCompletedEventHandler(ByVal sender As Object, ByVal e As asWSGetRemainingSMSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asSaveSMSDataIfSMSSentCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asSaveSMSHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub UpdateMoneyWithDownloadStatusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMoneyWithDownloadStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnValuesCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnValuesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub ValidateSmsActivationServiceCompletedEventHandler(ByVal sender As Object, ByVal e As ValidateSmsActivationServiceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnOneSMSAllotmentDetailCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnOneSMSAllotmentDetailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_WSPasswordProtectionUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As JK_WSPasswordProtectionUpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendMailForSMSUtlCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailForSMSUtlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_WriteCloudInfoDataCompletedEventHandler(ByVal sender As Object, ByVal e As JK_WriteCloudInfoDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_ReadCloudInfoDataCompletedEventHandler(ByVal sender As Object, ByVal e As JK_ReadCloudInfoDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub Get_ProductjkCompletedEventHandler(ByVal sender As Object, ByVal e As Get_ProductjkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_SendCustomMailCompletedEventHandler(ByVal sender As Object, ByVal e As JK_SendCustomMailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnRegistrationAllWiseFilesCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnRegistrationAllWiseFilesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnListOfFileToRestore_MultiRegCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnListOfFileToRestore_MultiRegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReturnListOfFileToRestoreCompletedEventHandler(ByVal sender As Object, ByVal e As asReturnListOfFileToRestoreCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub jkRemoveFileOnPMSCloudCompletedEventHandler(ByVal sender As Object, ByVal e As jkRemoveFileOnPMSCloudCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetOrderDatabaseNameCompletedEventHandler(ByVal sender As Object, ByVal e As asGetOrderDatabaseNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetLicenseWiseConnectionStringCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicenseWiseConnectionStringCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asCheckAndCreateDatabaseForOrderAppCompletedEventHandler(ByVal sender As Object, ByVal e As asCheckAndCreateDatabaseForOrderAppCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asCheckAndCreateDatabaseForOrderApp_G060521CompletedEventHandler(ByVal sender As Object, ByVal e As asCheckAndCreateDatabaseForOrderApp_G060521CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetOnlineReceiptCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineReceiptCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetEcommDataUploadPathCompletedEventHandler(ByVal sender As Object, ByVal e As asGetEcommDataUploadPathCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub dmGetBillSetNameCompletedEventHandler(ByVal sender As Object, ByVal e As dmGetBillSetNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub JK_WSChangepmsdrivePwdCompletedEventHandler(ByVal sender As Object, ByVal e As JK_WSChangepmsdrivePwdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetMaxLimitOFSMSForCPanelCompletedEventHandler(ByVal sender As Object, ByVal e As asGetMaxLimitOFSMSForCPanelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asReadBillOnCloudLocationCompletedEventHandler(ByVal sender As Object, ByVal e As asReadBillOnCloudLocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asGetOTPCompletedEventHandler(ByVal sender As Object, ByVal e As asGetOTPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asSaveOTPLogCompletedEventHandler(ByVal sender As Object, ByVal e As asSaveOTPLogCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSSendClientSMS_030715CompletedEventHandler(ByVal sender As Object, ByVal e As asWSSendClientSMS_030715CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSSendClientSMS_NEWCompletedEventHandler(ByVal sender As Object, ByVal e As asWSSendClientSMS_NEWCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSSendClientSMSCompletedEventHandler(ByVal sender As Object, ByVal e As asWSSendClientSMSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asWSCheckServices_G180914CompletedEventHandler(ByVal sender As Object, ByVal e As asWSCheckServices_G180914CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asValidateGUIDFromSeverWithClientEndCompletedEventHandler(ByVal sender As Object, ByVal e As asValidateGUIDFromSeverWithClientEndCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadBillsOnCloudCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadBillsOnCloudCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadFileOnPMSCLOUDCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadFileOnPMSCLOUDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadPartialFileOnPMSCLOUDCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadPartialFileOnPMSCLOUDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadFileOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadFileOnServerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadPartialFileOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadPartialFileOnServerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadEcommerceFileOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadEcommerceFileOnServerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadEcommerceProductImagesOnServer_230621CompletedEventHandler(ByVal sender As Object, ByVal e As asUploadEcommerceProductImagesOnServer_230621CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub asUploadEcommerceProductImagesOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As asUploadEcommerceProductImagesOnServerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnEcomWebsiteCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnEcomWebsiteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnCompanyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnCompanyDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReturnLinkAndFileNameAccordintToPrjTypeCompletedEventHandler(ByVal sender As Object, ByVal e As mpReturnLinkAndFileNameAccordintToPrjTypeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpReadValidSMSGatewayLinkCompletedEventHandler(ByVal sender As Object, ByVal e As mpReadValidSMSGatewayLinkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpConstrCompletedEventHandler(ByVal sender As Object, ByVal e As mpConstrCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpOrderNotificationToXMLCompletedEventHandler(ByVal sender As Object, ByVal e As mpOrderNotificationToXMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpAdminNotificationToXMLCompletedEventHandler(ByVal sender As Object, ByVal e As mpAdminNotificationToXMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpGetAdminAppPermissionCompletedEventHandler(ByVal sender As Object, ByVal e As mpGetAdminAppPermissionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpMoveFileToProcessAfterDownloadCompletedEventHandler(ByVal sender As Object, ByVal e As mpMoveFileToProcessAfterDownloadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpMoveFileToProcessAfterDlndCompletedEventHandler(ByVal sender As Object, ByVal e As mpMoveFileToProcessAfterDlndCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub mpMoveFileToProcessAfterDlndOrdappCompletedEventHandler(ByVal sender As Object, ByVal e As mpMoveFileToProcessAfterDlndOrdappCompletedEventArgs)
    
End Namespace
