Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBillSettingSync
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblError = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkIncWndFls = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.chkListBillSet = New System.Windows.Forms.CheckedListBox()
        Me.dgPara = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkSelect = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblPrg = New System.Windows.Forms.Label()
        Me.lblPmsCon = New System.Windows.Forms.Label()
        Me.lblBillCon = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblPer = New System.Windows.Forms.Label()
        Me.rdCommon = New System.Windows.Forms.RadioButton()
        Me.rdPer = New System.Windows.Forms.RadioButton()
        Me.lblLicno = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFldNm = New System.Windows.Forms.Label()
        Me.chkOffLn = New System.Windows.Forms.CheckBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBrowser = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgPara, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(270, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Download"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.IndianRed
        Me.lblError.Location = New System.Drawing.Point(244, 462)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(303, 16)
        Me.lblError.TabIndex = 2
        Me.lblError.Text = "Latest bill setting not found on PMS Server."
        Me.lblError.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.dgPara)
        Me.Panel1.Location = New System.Drawing.Point(8, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 379)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkIncWndFls)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.chkListBillSet)
        Me.Panel2.Location = New System.Drawing.Point(166, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(191, 198)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Visible = False
        '
        'chkIncWndFls
        '
        Me.chkIncWndFls.AutoSize = True
        Me.chkIncWndFls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncWndFls.Location = New System.Drawing.Point(5, 148)
        Me.chkIncWndFls.Name = "chkIncWndFls"
        Me.chkIncWndFls.Size = New System.Drawing.Size(182, 19)
        Me.chkIncWndFls.TabIndex = 2
        Me.chkIncWndFls.Text = "Include Window Report Files"
        Me.chkIncWndFls.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(100, 171)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Import"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'chkListBillSet
        '
        Me.chkListBillSet.CheckOnClick = True
        Me.chkListBillSet.FormattingEnabled = True
        Me.chkListBillSet.Location = New System.Drawing.Point(5, 3)
        Me.chkListBillSet.Name = "chkListBillSet"
        Me.chkListBillSet.Size = New System.Drawing.Size(182, 139)
        Me.chkListBillSet.TabIndex = 1
        Me.chkListBillSet.ThreeDCheckBoxes = True
        '
        'dgPara
        '
        Me.dgPara.AllowUserToAddRows = False
        Me.dgPara.AllowUserToDeleteRows = False
        Me.dgPara.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPara.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column1})
        Me.dgPara.Location = New System.Drawing.Point(3, 7)
        Me.dgPara.Name = "dgPara"
        Me.dgPara.Size = New System.Drawing.Size(523, 365)
        Me.dgPara.TabIndex = 5
        '
        'Column2
        '
        Me.Column2.FillWeight = 30.0!
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 30
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "recordname"
        Me.Column1.FillWeight = 450.0!
        Me.Column1.HeaderText = "Biil Setting Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 450
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        Me.bgw.WorkerSupportsCancellation = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bill Setting List"
        '
        'chkSelect
        '
        Me.chkSelect.AutoSize = True
        Me.chkSelect.Location = New System.Drawing.Point(12, 44)
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Size = New System.Drawing.Size(70, 17)
        Me.chkSelect.TabIndex = 3
        Me.chkSelect.Text = "Select All"
        Me.chkSelect.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(348, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Save Settings"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(454, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lblPrg
        '
        Me.lblPrg.AutoSize = True
        Me.lblPrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrg.Location = New System.Drawing.Point(55, 461)
        Me.lblPrg.Name = "lblPrg"
        Me.lblPrg.Size = New System.Drawing.Size(51, 15)
        Me.lblPrg.TabIndex = 8
        Me.lblPrg.Text = "Label3"
        Me.lblPrg.Visible = False
        '
        'lblPmsCon
        '
        Me.lblPmsCon.AutoSize = True
        Me.lblPmsCon.Location = New System.Drawing.Point(628, 116)
        Me.lblPmsCon.Name = "lblPmsCon"
        Me.lblPmsCon.Size = New System.Drawing.Size(39, 13)
        Me.lblPmsCon.TabIndex = 9
        Me.lblPmsCon.Text = "Label3"
        Me.lblPmsCon.Visible = False
        '
        'lblBillCon
        '
        Me.lblBillCon.AutoSize = True
        Me.lblBillCon.Location = New System.Drawing.Point(628, 165)
        Me.lblBillCon.Name = "lblBillCon"
        Me.lblBillCon.Size = New System.Drawing.Size(39, 13)
        Me.lblBillCon.TabIndex = 10
        Me.lblBillCon.Text = "Label3"
        Me.lblBillCon.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(363, 6)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(168, 23)
        Me.ProgressBar1.TabIndex = 11
        '
        'lblPer
        '
        Me.lblPer.AutoSize = True
        Me.lblPer.BackColor = System.Drawing.Color.Transparent
        Me.lblPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPer.Location = New System.Drawing.Point(432, 32)
        Me.lblPer.Name = "lblPer"
        Me.lblPer.Size = New System.Drawing.Size(27, 15)
        Me.lblPer.TabIndex = 12
        Me.lblPer.Text = "0%"
        '
        'rdCommon
        '
        Me.rdCommon.AutoSize = True
        Me.rdCommon.Checked = True
        Me.rdCommon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCommon.Location = New System.Drawing.Point(12, 6)
        Me.rdCommon.Name = "rdCommon"
        Me.rdCommon.Size = New System.Drawing.Size(117, 19)
        Me.rdCommon.TabIndex = 0
        Me.rdCommon.TabStop = True
        Me.rdCommon.Text = "Common Bill Set"
        Me.rdCommon.UseVisualStyleBackColor = True
        '
        'rdPer
        '
        Me.rdPer.AutoSize = True
        Me.rdPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPer.Location = New System.Drawing.Point(146, 6)
        Me.rdPer.Name = "rdPer"
        Me.rdPer.Size = New System.Drawing.Size(115, 19)
        Me.rdPer.TabIndex = 1
        Me.rdPer.Text = "Personal Bill Set"
        Me.rdPer.UseVisualStyleBackColor = True
        '
        'lblLicno
        '
        Me.lblLicno.AutoSize = True
        Me.lblLicno.Location = New System.Drawing.Point(439, 76)
        Me.lblLicno.Name = "lblLicno"
        Me.lblLicno.Size = New System.Drawing.Size(0, 13)
        Me.lblLicno.TabIndex = 15
        Me.lblLicno.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 462)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Status:"
        Me.Label1.Visible = False
        '
        'lblFldNm
        '
        Me.lblFldNm.AutoSize = True
        Me.lblFldNm.Location = New System.Drawing.Point(628, 77)
        Me.lblFldNm.Name = "lblFldNm"
        Me.lblFldNm.Size = New System.Drawing.Size(39, 13)
        Me.lblFldNm.TabIndex = 18
        Me.lblFldNm.Text = "Label3"
        Me.lblFldNm.Visible = False
        '
        'chkOffLn
        '
        Me.chkOffLn.AutoSize = True
        Me.chkOffLn.Location = New System.Drawing.Point(88, 44)
        Me.chkOffLn.Name = "chkOffLn"
        Me.chkOffLn.Size = New System.Drawing.Size(120, 17)
        Me.chkOffLn.TabIndex = 19
        Me.chkOffLn.Text = "Off Line Bill Settings"
        Me.chkOffLn.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Enabled = False
        Me.btnSearch.Location = New System.Drawing.Point(208, 40)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(55, 23)
        Me.btnSearch.TabIndex = 20
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnBrowser
        '
        Me.btnBrowser.Location = New System.Drawing.Point(266, 40)
        Me.btnBrowser.Name = "btnBrowser"
        Me.btnBrowser.Size = New System.Drawing.Size(65, 23)
        Me.btnBrowser.TabIndex = 21
        Me.btnBrowser.Text = "&Browse"
        Me.btnBrowser.UseVisualStyleBackColor = True
        '
        'frmBillSettingSync
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(545, 484)
        Me.Controls.Add(Me.btnBrowser)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.chkOffLn)
        Me.Controls.Add(Me.lblFldNm)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLicno)
        Me.Controls.Add(Me.rdPer)
        Me.Controls.Add(Me.rdCommon)
        Me.Controls.Add(Me.lblPer)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblBillCon)
        Me.Controls.Add(Me.lblPmsCon)
        Me.Controls.Add(Me.lblPrg)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.chkSelect)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmBillSettingSync"
        Me.Text = "Bill Setting Sync"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgPara, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents dgPara As System.Windows.Forms.DataGridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSelect As System.Windows.Forms.CheckBox
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lblPrg As System.Windows.Forms.Label
    Public WithEvents lblPmsCon As System.Windows.Forms.Label
    Public WithEvents lblBillCon As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPer As System.Windows.Forms.Label
    Friend WithEvents rdCommon As System.Windows.Forms.RadioButton
    Friend WithEvents rdPer As System.Windows.Forms.RadioButton
    Public WithEvents lblLicno As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblFldNm As System.Windows.Forms.Label
    Friend WithEvents chkOffLn As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkListBillSet As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents chkIncWndFls As System.Windows.Forms.CheckBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnBrowser As System.Windows.Forms.Button
End Class
