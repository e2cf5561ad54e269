<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadDownloadMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUploadDownloadMain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblEcommHelp = New System.Windows.Forms.Label()
        Me.lblPMSAppHelp = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblcateloguemanagement = New System.Windows.Forms.Label()
        Me.lblControlPanel = New System.Windows.Forms.Label()
        Me.lblUserMgt = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlOrderApp = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlEcommerce = New System.Windows.Forms.Panel()
        Me.lblPartyDownloade = New System.Windows.Forms.Label()
        Me.lblDownloadMoneyReceipt = New System.Windows.Forms.Label()
        Me.lblEcomm_DataDownload = New System.Windows.Forms.Label()
        Me.lblEcomm_DataUpload = New System.Windows.Forms.Label()
        Me.lblEcomm_Dashboard = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pnlContainer = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlOrderApp.SuspendLayout()
        Me.pnlEcommerce.SuspendLayout()
        Me.pnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Olive
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1063, 27)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 537)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1063, 22)
        Me.Panel2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Green
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.pnlOrderApp)
        Me.Panel3.Controls.Add(Me.pnlEcommerce)
        Me.Panel3.Controls.Add(Me.btnExit)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(227, 510)
        Me.Panel3.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblEcommHelp)
        Me.Panel5.Controls.Add(Me.lblPMSAppHelp)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Location = New System.Drawing.Point(3, 257)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(221, 73)
        Me.Panel5.TabIndex = 4
        Me.Panel5.Visible = False
        '
        'lblEcommHelp
        '
        Me.lblEcommHelp.AutoSize = True
        Me.lblEcommHelp.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcommHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblEcommHelp.Location = New System.Drawing.Point(30, 46)
        Me.lblEcommHelp.Name = "lblEcommHelp"
        Me.lblEcommHelp.Size = New System.Drawing.Size(91, 18)
        Me.lblEcommHelp.TabIndex = 0
        Me.lblEcommHelp.Text = "Ecommerce"
        '
        'lblPMSAppHelp
        '
        Me.lblPMSAppHelp.AutoSize = True
        Me.lblPMSAppHelp.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPMSAppHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblPMSAppHelp.Location = New System.Drawing.Point(30, 27)
        Me.lblPMSAppHelp.Name = "lblPMSAppHelp"
        Me.lblPMSAppHelp.Size = New System.Drawing.Size(68, 18)
        Me.lblPMSAppHelp.TabIndex = 0
        Me.lblPMSAppHelp.Text = "PMSApp"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Green
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 19)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Help"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(-52, 340)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(382, 1)
        Me.Label3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblcateloguemanagement)
        Me.Panel4.Controls.Add(Me.lblControlPanel)
        Me.Panel4.Controls.Add(Me.lblUserMgt)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Location = New System.Drawing.Point(3, 162)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(221, 89)
        Me.Panel4.TabIndex = 2
        '
        'lblcateloguemanagement
        '
        Me.lblcateloguemanagement.AutoSize = True
        Me.lblcateloguemanagement.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcateloguemanagement.ForeColor = System.Drawing.Color.White
        Me.lblcateloguemanagement.Location = New System.Drawing.Point(29, 67)
        Me.lblcateloguemanagement.Name = "lblcateloguemanagement"
        Me.lblcateloguemanagement.Size = New System.Drawing.Size(126, 18)
        Me.lblcateloguemanagement.TabIndex = 2
        Me.lblcateloguemanagement.Text = "Cataloge Setting"
        '
        'lblControlPanel
        '
        Me.lblControlPanel.AutoSize = True
        Me.lblControlPanel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControlPanel.ForeColor = System.Drawing.Color.White
        Me.lblControlPanel.Location = New System.Drawing.Point(30, 46)
        Me.lblControlPanel.Name = "lblControlPanel"
        Me.lblControlPanel.Size = New System.Drawing.Size(105, 18)
        Me.lblControlPanel.TabIndex = 0
        Me.lblControlPanel.Text = "Control Panel"
        '
        'lblUserMgt
        '
        Me.lblUserMgt.AutoSize = True
        Me.lblUserMgt.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserMgt.ForeColor = System.Drawing.Color.White
        Me.lblUserMgt.Location = New System.Drawing.Point(30, 27)
        Me.lblUserMgt.Name = "lblUserMgt"
        Me.lblUserMgt.Size = New System.Drawing.Size(137, 18)
        Me.lblUserMgt.TabIndex = 0
        Me.lblUserMgt.Text = "User Management"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Green
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 19)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Settings"
        '
        'pnlOrderApp
        '
        Me.pnlOrderApp.Controls.Add(Me.Label5)
        Me.pnlOrderApp.Controls.Add(Me.Label6)
        Me.pnlOrderApp.Controls.Add(Me.Label7)
        Me.pnlOrderApp.Controls.Add(Me.Label8)
        Me.pnlOrderApp.Location = New System.Drawing.Point(12, 386)
        Me.pnlOrderApp.Name = "pnlOrderApp"
        Me.pnlOrderApp.Size = New System.Drawing.Size(210, 49)
        Me.pnlOrderApp.TabIndex = 2
        Me.pnlOrderApp.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(30, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Data Download"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(30, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 18)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Data Upload"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(30, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Dashboard"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Green
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 19)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Order App"
        '
        'pnlEcommerce
        '
        Me.pnlEcommerce.Controls.Add(Me.Label4)
        Me.pnlEcommerce.Controls.Add(Me.lblPartyDownloade)
        Me.pnlEcommerce.Controls.Add(Me.lblDownloadMoneyReceipt)
        Me.pnlEcommerce.Controls.Add(Me.lblEcomm_DataDownload)
        Me.pnlEcommerce.Controls.Add(Me.lblEcomm_DataUpload)
        Me.pnlEcommerce.Controls.Add(Me.lblEcomm_Dashboard)
        Me.pnlEcommerce.Controls.Add(Me.Label1)
        Me.pnlEcommerce.Location = New System.Drawing.Point(3, 2)
        Me.pnlEcommerce.Name = "pnlEcommerce"
        Me.pnlEcommerce.Size = New System.Drawing.Size(221, 154)
        Me.pnlEcommerce.TabIndex = 2
        '
        'lblPartyDownloade
        '
        Me.lblPartyDownloade.AutoSize = True
        Me.lblPartyDownloade.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyDownloade.ForeColor = System.Drawing.Color.White
        Me.lblPartyDownloade.Location = New System.Drawing.Point(30, 102)
        Me.lblPartyDownloade.Name = "lblPartyDownloade"
        Me.lblPartyDownloade.Size = New System.Drawing.Size(118, 18)
        Me.lblPartyDownloade.TabIndex = 1
        Me.lblPartyDownloade.Text = "Party Download"
        '
        'lblDownloadMoneyReceipt
        '
        Me.lblDownloadMoneyReceipt.AutoSize = True
        Me.lblDownloadMoneyReceipt.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadMoneyReceipt.ForeColor = System.Drawing.Color.White
        Me.lblDownloadMoneyReceipt.Location = New System.Drawing.Point(30, 84)
        Me.lblDownloadMoneyReceipt.Name = "lblDownloadMoneyReceipt"
        Me.lblDownloadMoneyReceipt.Size = New System.Drawing.Size(137, 18)
        Me.lblDownloadMoneyReceipt.TabIndex = 0
        Me.lblDownloadMoneyReceipt.Text = "Receipt Download"
        '
        'lblEcomm_DataDownload
        '
        Me.lblEcomm_DataDownload.AutoSize = True
        Me.lblEcomm_DataDownload.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcomm_DataDownload.ForeColor = System.Drawing.Color.White
        Me.lblEcomm_DataDownload.Location = New System.Drawing.Point(30, 66)
        Me.lblEcomm_DataDownload.Name = "lblEcomm_DataDownload"
        Me.lblEcomm_DataDownload.Size = New System.Drawing.Size(124, 18)
        Me.lblEcomm_DataDownload.TabIndex = 0
        Me.lblEcomm_DataDownload.Text = "Order Download"
        '
        'lblEcomm_DataUpload
        '
        Me.lblEcomm_DataUpload.AutoSize = True
        Me.lblEcomm_DataUpload.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcomm_DataUpload.ForeColor = System.Drawing.Color.White
        Me.lblEcomm_DataUpload.Location = New System.Drawing.Point(30, 48)
        Me.lblEcomm_DataUpload.Name = "lblEcomm_DataUpload"
        Me.lblEcomm_DataUpload.Size = New System.Drawing.Size(94, 18)
        Me.lblEcomm_DataUpload.TabIndex = 0
        Me.lblEcomm_DataUpload.Text = "Data Upload"
        '
        'lblEcomm_Dashboard
        '
        Me.lblEcomm_Dashboard.AutoSize = True
        Me.lblEcomm_Dashboard.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcomm_Dashboard.ForeColor = System.Drawing.Color.White
        Me.lblEcomm_Dashboard.Location = New System.Drawing.Point(30, 29)
        Me.lblEcomm_Dashboard.Name = "lblEcomm_Dashboard"
        Me.lblEcomm_Dashboard.Size = New System.Drawing.Size(85, 18)
        Me.lblEcomm_Dashboard.TabIndex = 0
        Me.lblEcomm_Dashboard.Text = "Dashboard"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Green
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ecommerce/PMS App"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(33, 350)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(114, 18)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "Exit"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(227, 27)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 510)
        Me.Panel6.TabIndex = 3
        '
        'pnlContainer
        '
        Me.pnlContainer.Controls.Add(Me.Label2)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(228, 27)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(835, 510)
        Me.pnlContainer.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(47, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(600, 104)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Welcome To " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PMS Cloud Data Control Panel"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(29, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Sale Upload"
        '
        'frmUploadDownloadMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 559)
        Me.Controls.Add(Me.pnlContainer)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUploadDownloadMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PMS: Cloud Data Control Panel"
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlOrderApp.ResumeLayout(False)
        Me.pnlOrderApp.PerformLayout()
        Me.pnlEcommerce.ResumeLayout(False)
        Me.pnlEcommerce.PerformLayout()
        Me.pnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlOrderApp As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlEcommerce As System.Windows.Forms.Panel
    Friend WithEvents lblEcomm_DataDownload As System.Windows.Forms.Label
    Friend WithEvents lblEcomm_DataUpload As System.Windows.Forms.Label
    Friend WithEvents lblEcomm_Dashboard As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents pnlContainer As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblUserMgt As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblDownloadMoneyReceipt As System.Windows.Forms.Label
    Friend WithEvents lblControlPanel As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblEcommHelp As System.Windows.Forms.Label
    Friend WithEvents lblPMSAppHelp As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents lblcateloguemanagement As System.Windows.Forms.Label
    Friend WithEvents lblPartyDownloade As System.Windows.Forms.Label
    Friend WithEvents Label4 As Label
End Class
