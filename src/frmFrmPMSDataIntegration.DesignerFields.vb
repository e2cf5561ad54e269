' Declares the designer-side state of the integration form: its control fields, fixed file and
' parameter names, and fields for upload debugging, diagnostic logging and an automated-upload
' exit code. The constructor calls InitializeComponent before anything else, and Dispose releases
' the component container before the base form cleans up.
Imports System.Data.OleDb
Imports PmsGuidSourceNet4
Imports System.Web.Script.Serialization
Imports System.Runtime.InteropServices
Imports lannoNo.ImportDTO
Imports System.Windows.Forms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFrmPMSDataIntegration
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with Handles clauses, and
    ''' reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents btnStartUpload As System.Windows.Forms.Button
    Friend WithEvents btnDownloadMissingImages As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents cbUploadAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pbar As System.Windows.Forms.ProgressBar
    Friend WithEvents cmsAdmin As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MasterDataUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FAQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutUsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TermsConditionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShippingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAdminAction As System.Windows.Forms.Label
    Friend WithEvents tsmNewFaq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmListFaq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNewAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmListAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNewTC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmListTC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmNewShipping As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmListShipping As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblRegNo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents AdvanceCheckBox As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Fixed message, file names and stored parameter names; editing one changes which file or
    ''' parameter the form's other code looks for.
    ''' </summary>
    Private Const WebsiteUpdateRequiredMessage As String = "Please update your website. A new upload-system version is required."
    Private Const UploadDebugTriggerFileName As String = "ErrorLogA.txt"
    Private Const UploadDiagnosticLogFileName As String = "ErrorLog.txt"
    Private Const StartDatabaseFileName As String = "St_pmsw.accdb"
    Private Const MasterSchemaStampParameterName As String = "ECOM_MASTER_SCHEMA_STAMP"
    Private Const UploadSchemaStampParameterName As String = "ECOM_UPLOAD_SCHEMA_STAMP"
    ''' <summary>
    ''' The repair stamp name goes with the value "1" below, so the two constants are kept side by
    ''' side.
    ''' </summary>
    Private Const LedgerFamilyRepairStampParameterName As String = "ECOM_LEDGER_FAMILY_REPAIR_V1"
    Private Const LedgerFamilyRepairStampValue As String = "1"

    ''' <summary>
    ''' Per-instance upload state: a debug flag, a details text box, the log path, and whether an
    ''' automated upload has begun.
    ''' </summary>
    Private _uploadDebugEnabled As Boolean
    Private _uploadDebugDetails As TextBox
    Private _uploadDiagnosticLogPath As String
    ''' <summary>
    ''' Reserved only as a lock object; ReadOnly stops it from being replaced, which would let two
    ''' threads lock on different objects.
    ''' </summary>
    Private ReadOnly _uploadDiagnosticLogSync As New Object()
    Private _automatedUploadStarted As Boolean
    ''' <summary>
    ''' Starts at 1, a non-zero value, and stays there until code assigns another result.
    ''' </summary>
    Private _automatedUploadExitCode As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed members are
            ' left alone; components is Nothing if the form never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
