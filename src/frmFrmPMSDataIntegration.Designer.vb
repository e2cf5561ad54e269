Partial Public Class frmFrmPMSDataIntegration

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAdminAction = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblRegNo = New System.Windows.Forms.Label()
        Me.cbUploadAll = New System.Windows.Forms.CheckBox()
        Me.AdvanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnStartUpload = New System.Windows.Forms.Button()
        Me.btnDownloadMissingImages = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pbar = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblConstr = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmsAdmin = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MasterDataUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FAQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNewFaq = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmListFaq = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNewAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmListAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TermsConditionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNewTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmListTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShippingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNewShipping = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmListShipping = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsAdmin.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Size = New System.Drawing.Size(556, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PMS: E-Commerce Data Upload"
        Me.Label1.Name = "Label1"
        '
        'lblAdminAction
        '
        Me.lblAdminAction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAdminAction.ContextMenuStrip = Me.cmsAdmin
        Me.lblAdminAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdminAction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAdminAction.Location = New System.Drawing.Point(500, 12)
        Me.lblAdminAction.Size = New System.Drawing.Size(68, 20)
        Me.lblAdminAction.TabIndex = 2
        Me.lblAdminAction.Text = "Admin"
        Me.lblAdminAction.Name = "lblAdminAction"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 46)
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Registration No:"
        Me.Label9.Name = "Label9"
        '
        'lblRegNo
        '
        Me.lblRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegNo.Location = New System.Drawing.Point(128, 46)
        Me.lblRegNo.Size = New System.Drawing.Size(200, 20)
        Me.lblRegNo.TabIndex = 4
        Me.lblRegNo.Text = ""
        Me.lblRegNo.Name = "lblRegNo"
        '
        'cbUploadAll
        '
        Me.cbUploadAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUploadAll.UseVisualStyleBackColor = True
        Me.cbUploadAll.Location = New System.Drawing.Point(15, 76)
        Me.cbUploadAll.Size = New System.Drawing.Size(250, 22)
        Me.cbUploadAll.TabIndex = 5
        Me.cbUploadAll.Text = "Upload All Data (full upload)"
        Me.cbUploadAll.Name = "cbUploadAll"
        '
        'AdvanceCheckBox
        '
        Me.AdvanceCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdvanceCheckBox.UseVisualStyleBackColor = True
        Me.AdvanceCheckBox.Location = New System.Drawing.Point(15, 102)
        Me.AdvanceCheckBox.Size = New System.Drawing.Size(330, 22)
        Me.AdvanceCheckBox.TabIndex = 6
        Me.AdvanceCheckBox.Text = "Advance Upload (continue past failed tables)"
        Me.AdvanceCheckBox.Name = "AdvanceCheckBox"
        '
        'btnStartUpload
        '
        Me.btnStartUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartUpload.UseVisualStyleBackColor = True
        Me.btnStartUpload.Location = New System.Drawing.Point(15, 134)
        Me.btnStartUpload.Size = New System.Drawing.Size(130, 30)
        Me.btnStartUpload.TabIndex = 7
        Me.btnStartUpload.Text = "Start Upload"
        Me.btnStartUpload.Name = "btnStartUpload"
        '
        'btnDownloadMissingImages
        '
        Me.btnDownloadMissingImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadMissingImages.UseVisualStyleBackColor = True
        Me.btnDownloadMissingImages.Location = New System.Drawing.Point(151, 134)
        Me.btnDownloadMissingImages.Size = New System.Drawing.Size(210, 30)
        Me.btnDownloadMissingImages.TabIndex = 8
        Me.btnDownloadMissingImages.Text = "Download Missing Images"
        Me.btnDownloadMissingImages.Name = "btnDownloadMissingImages"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Location = New System.Drawing.Point(367, 134)
        Me.btnClose.Size = New System.Drawing.Size(90, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.Name = "btnClose"
        '
        'pbar
        '
        Me.pbar.Location = New System.Drawing.Point(15, 174)
        Me.pbar.Size = New System.Drawing.Size(553, 20)
        Me.pbar.TabIndex = 10
        Me.pbar.Name = "pbar"
        '
        'lblProgress
        '
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(15, 198)
        Me.lblProgress.Size = New System.Drawing.Size(553, 20)
        Me.lblProgress.TabIndex = 11
        Me.lblProgress.Text = ""
        Me.lblProgress.Name = "lblProgress"
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(15, 222)
        Me.lblInfo.Size = New System.Drawing.Size(553, 120)
        Me.lblInfo.TabIndex = 12
        Me.lblInfo.Text = ""
        Me.lblInfo.Name = "lblInfo"
        '
        'lblConstr
        '
        Me.lblConstr.Visible = False
        Me.lblConstr.Location = New System.Drawing.Point(15, 345)
        Me.lblConstr.Size = New System.Drawing.Size(100, 13)
        Me.lblConstr.TabIndex = 13
        Me.lblConstr.Text = ""
        Me.lblConstr.Name = "lblConstr"
        '
        'Label2
        '
        Me.Label2.Visible = False
        Me.Label2.Location = New System.Drawing.Point(120, 345)
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = ""
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.Visible = False
        Me.Label3.Location = New System.Drawing.Point(120, 345)
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = ""
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.Visible = False
        Me.Label4.Location = New System.Drawing.Point(120, 345)
        Me.Label4.Size = New System.Drawing.Size(10, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = ""
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.Visible = False
        Me.Label5.Location = New System.Drawing.Point(120, 345)
        Me.Label5.Size = New System.Drawing.Size(10, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = ""
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.Visible = False
        Me.Label6.Location = New System.Drawing.Point(120, 345)
        Me.Label6.Size = New System.Drawing.Size(10, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = ""
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.Visible = False
        Me.Label7.Location = New System.Drawing.Point(120, 345)
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = ""
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.Visible = False
        Me.Label8.Location = New System.Drawing.Point(120, 345)
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = ""
        Me.Label8.Name = "Label8"
        '
        'Label10
        '
        Me.Label10.Visible = False
        Me.Label10.Location = New System.Drawing.Point(120, 345)
        Me.Label10.Size = New System.Drawing.Size(10, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = ""
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.Visible = False
        Me.Label11.Location = New System.Drawing.Point(120, 345)
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = ""
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.Visible = False
        Me.Label12.Location = New System.Drawing.Point(120, 345)
        Me.Label12.Size = New System.Drawing.Size(10, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = ""
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.Label13.Visible = False
        Me.Label13.Location = New System.Drawing.Point(120, 345)
        Me.Label13.Size = New System.Drawing.Size(10, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = ""
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.Visible = False
        Me.Label14.Location = New System.Drawing.Point(120, 345)
        Me.Label14.Size = New System.Drawing.Size(10, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = ""
        Me.Label14.Name = "Label14"
        '
        'TextBox1
        '
        Me.TextBox1.Visible = False
        Me.TextBox1.Location = New System.Drawing.Point(140, 345)
        Me.TextBox1.Size = New System.Drawing.Size(10, 20)
        Me.TextBox1.TabIndex = 26
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        Me.TextBox2.Visible = False
        Me.TextBox2.Location = New System.Drawing.Point(160, 345)
        Me.TextBox2.Size = New System.Drawing.Size(10, 20)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.Name = "TextBox2"
        '
        'Button1
        '
        Me.Button1.Visible = False
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Location = New System.Drawing.Point(180, 345)
        Me.Button1.Size = New System.Drawing.Size(10, 20)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = ""
        Me.Button1.Name = "Button1"
        '
        'cmsAdmin
        '
        Me.cmsAdmin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasterDataUpdateToolStripMenuItem, Me.FAQToolStripMenuItem, Me.AboutUsToolStripMenuItem, Me.TermsConditionsToolStripMenuItem, Me.ShippingToolStripMenuItem})
        Me.cmsAdmin.Name = "cmsAdmin"
        Me.cmsAdmin.Size = New System.Drawing.Size(181, 114)
        '
        'MasterDataUpdateToolStripMenuItem
        '
        Me.MasterDataUpdateToolStripMenuItem.Name = "MasterDataUpdateToolStripMenuItem"
        Me.MasterDataUpdateToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MasterDataUpdateToolStripMenuItem.Text = "Master Data Update"
        '
        'FAQToolStripMenuItem
        '
        Me.FAQToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmNewFaq, Me.tsmListFaq})
        Me.FAQToolStripMenuItem.Name = "FAQToolStripMenuItem"
        Me.FAQToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FAQToolStripMenuItem.Text = "FAQ"
        '
        'tsmNewFaq
        '
        Me.tsmNewFaq.Name = "tsmNewFaq"
        Me.tsmNewFaq.Size = New System.Drawing.Size(100, 22)
        Me.tsmNewFaq.Text = "New"
        '
        'tsmListFaq
        '
        Me.tsmListFaq.Name = "tsmListFaq"
        Me.tsmListFaq.Size = New System.Drawing.Size(100, 22)
        Me.tsmListFaq.Text = "List"
        '
        'AboutUsToolStripMenuItem
        '
        Me.AboutUsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmNewAbout, Me.tsmListAbout})
        Me.AboutUsToolStripMenuItem.Name = "AboutUsToolStripMenuItem"
        Me.AboutUsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutUsToolStripMenuItem.Text = "About Us"
        '
        'tsmNewAbout
        '
        Me.tsmNewAbout.Name = "tsmNewAbout"
        Me.tsmNewAbout.Size = New System.Drawing.Size(100, 22)
        Me.tsmNewAbout.Text = "New"
        '
        'tsmListAbout
        '
        Me.tsmListAbout.Name = "tsmListAbout"
        Me.tsmListAbout.Size = New System.Drawing.Size(100, 22)
        Me.tsmListAbout.Text = "List"
        '
        'TermsConditionsToolStripMenuItem
        '
        Me.TermsConditionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmNewTC, Me.tsmListTC})
        Me.TermsConditionsToolStripMenuItem.Name = "TermsConditionsToolStripMenuItem"
        Me.TermsConditionsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TermsConditionsToolStripMenuItem.Text = "Terms && Conditions"
        '
        'tsmNewTC
        '
        Me.tsmNewTC.Name = "tsmNewTC"
        Me.tsmNewTC.Size = New System.Drawing.Size(100, 22)
        Me.tsmNewTC.Text = "New"
        '
        'tsmListTC
        '
        Me.tsmListTC.Name = "tsmListTC"
        Me.tsmListTC.Size = New System.Drawing.Size(100, 22)
        Me.tsmListTC.Text = "List"
        '
        'ShippingToolStripMenuItem
        '
        Me.ShippingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmNewShipping, Me.tsmListShipping})
        Me.ShippingToolStripMenuItem.Name = "ShippingToolStripMenuItem"
        Me.ShippingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ShippingToolStripMenuItem.Text = "Shipping"
        '
        'tsmNewShipping
        '
        Me.tsmNewShipping.Name = "tsmNewShipping"
        Me.tsmNewShipping.Size = New System.Drawing.Size(100, 22)
        Me.tsmNewShipping.Text = "New"
        '
        'tsmListShipping
        '
        Me.tsmListShipping.Name = "tsmListShipping"
        Me.tsmListShipping.Size = New System.Drawing.Size(100, 22)
        Me.tsmListShipping.Text = "List"
        '
        'frmFrmPMSDataIntegration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(580, 365)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblConstr)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.pbar)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDownloadMissingImages)
        Me.Controls.Add(Me.btnStartUpload)
        Me.Controls.Add(Me.AdvanceCheckBox)
        Me.Controls.Add(Me.cbUploadAll)
        Me.Controls.Add(Me.lblRegNo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblAdminAction)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFrmPMSDataIntegration"
        Me.Text = "PMS Data Integration"
        Me.cmsAdmin.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
