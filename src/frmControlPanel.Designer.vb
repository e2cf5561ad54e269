<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPanel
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LabelAskOTPInOrder = New System.Windows.Forms.Label()
        Me.CheckBoxOrderOTP = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ChkCompanyWiseProductWithPartyWise = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CBPE = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBoxPESaleRate = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPEDiscount = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPEMRP = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBatchWitMRP = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxBatchHeader = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CompanyRadioButton = New System.Windows.Forms.RadioButton()
        Me.TakeOrderComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupRadioButton = New System.Windows.Forms.RadioButton()
        Me.ProdShowComboBox = New System.Windows.Forms.ComboBox()
        Me.AllRadioButton = New System.Windows.Forms.RadioButton()
        Me.GCompComboBox = New System.Windows.Forms.ComboBox()
        Me.MaxTextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PcsCaseComboBox = New System.Windows.Forms.ComboBox()
        Me.ddlSaleRateChange = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSubmit)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 419)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(917, 44)
        Me.Panel2.TabIndex = 9
        '
        'btnSubmit
        '
        Me.btnSubmit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSubmit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSubmit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSubmit.Location = New System.Drawing.Point(626, 8)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(137, 27)
        Me.btnSubmit.TabIndex = 7
        Me.btnSubmit.Text = "&Submit"
        Me.ToolTip1.SetToolTip(Me.btnSubmit, "Save Changes")
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(769, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(137, 27)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.Button3, "Close ")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(917, 29)
        Me.Panel3.TabIndex = 16
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.setting
        Me.PictureBox1.Location = New System.Drawing.Point(13, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 22)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(-3, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(937, 1)
        Me.Label1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(43, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Control Panel"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LabelAskOTPInOrder)
        Me.Panel4.Controls.Add(Me.CheckBoxOrderOTP)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.ChkCompanyWiseProductWithPartyWise)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.CBPE)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.CheckBoxPESaleRate)
        Me.Panel4.Controls.Add(Me.CheckBoxPEDiscount)
        Me.Panel4.Controls.Add(Me.CheckBoxPEMRP)
        Me.Panel4.Controls.Add(Me.CheckBoxBatchWitMRP)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.TextBoxBatchHeader)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.CompanyRadioButton)
        Me.Panel4.Controls.Add(Me.TakeOrderComboBox)
        Me.Panel4.Controls.Add(Me.GroupRadioButton)
        Me.Panel4.Controls.Add(Me.ProdShowComboBox)
        Me.Panel4.Controls.Add(Me.AllRadioButton)
        Me.Panel4.Controls.Add(Me.GCompComboBox)
        Me.Panel4.Controls.Add(Me.MaxTextBox)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.PcsCaseComboBox)
        Me.Panel4.Controls.Add(Me.ddlSaleRateChange)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 29)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(917, 390)
        Me.Panel4.TabIndex = 17
        '
        'LabelAskOTPInOrder
        '
        Me.LabelAskOTPInOrder.AutoSize = True
        Me.LabelAskOTPInOrder.BackColor = System.Drawing.Color.Transparent
        Me.LabelAskOTPInOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAskOTPInOrder.ForeColor = System.Drawing.Color.Gray
        Me.LabelAskOTPInOrder.Location = New System.Drawing.Point(27, 315)
        Me.LabelAskOTPInOrder.Name = "LabelAskOTPInOrder"
        Me.LabelAskOTPInOrder.Size = New System.Drawing.Size(252, 20)
        Me.LabelAskOTPInOrder.TabIndex = 44
        Me.LabelAskOTPInOrder.Text = "Ask OTP before Order Confirm"
        Me.ToolTip1.SetToolTip(Me.LabelAskOTPInOrder, "Checked: - When Customer Take Online Order then Final Submit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ask OTP. Which is send in Register Mobile no." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uncheck" &
                "ed:- Not Ask OTP Before order Confirmation")
        '
        'CheckBoxOrderOTP
        '
        Me.CheckBoxOrderOTP.AutoSize = True
        Me.CheckBoxOrderOTP.Location = New System.Drawing.Point(409, 321)
        Me.CheckBoxOrderOTP.Name = "CheckBoxOrderOTP"
        Me.CheckBoxOrderOTP.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOrderOTP.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.CheckBoxOrderOTP, "Checked: - When Customer Take Online Order then Final Submit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ask OTP. Which is send in Register Mobile no." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uncheck" &
                "ed:- Not Ask OTP Before order Confirmation")
        Me.CheckBoxOrderOTP.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(27, 290)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(374, 20)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Show Company Wise Product With Party Wise"
        '
        'ChkCompanyWiseProductWithPartyWise
        '
        Me.ChkCompanyWiseProductWithPartyWise.AutoSize = True
        Me.ChkCompanyWiseProductWithPartyWise.Location = New System.Drawing.Point(409, 296)
        Me.ChkCompanyWiseProductWithPartyWise.Name = "ChkCompanyWiseProductWithPartyWise"
        Me.ChkCompanyWiseProductWithPartyWise.Size = New System.Drawing.Size(15, 14)
        Me.ChkCompanyWiseProductWithPartyWise.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.ChkCompanyWiseProductWithPartyWise, "Checked: If checked the Checkbox Product will Show Company Product Wise" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uncheck: If Unchecked the Checkbox Product will Not Show Com" &
                "pany Product Wise. ")
        Me.ChkCompanyWiseProductWithPartyWise.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(28, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "For PMS APP"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(30, 193)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "For E-Commers."
        '
        'CBPE
        '
        Me.CBPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBPE.FormattingEnabled = True
        Me.CBPE.Items.AddRange(New Object() {"Only Sale Rate", "Only MRP", "Sale Rate With MRP", "MRP With Discount", "Sale Rate With Discount", "Sale Rate With MRP With Discount"})
        Me.CBPE.Location = New System.Drawing.Point(186, 261)
        Me.CBPE.Name = "CBPE"
        Me.CBPE.Size = New System.Drawing.Size(132, 21)
        Me.CBPE.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.CBPE, "Select Company/Group Name")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(27, 261)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 20)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Product Element"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(27, 236)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 20)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Batch With MRP"
        '
        'CheckBoxPESaleRate
        '
        Me.CheckBoxPESaleRate.AutoSize = True
        Me.CheckBoxPESaleRate.Checked = True
        Me.CheckBoxPESaleRate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPESaleRate.Location = New System.Drawing.Point(724, 252)
        Me.CheckBoxPESaleRate.Name = "CheckBoxPESaleRate"
        Me.CheckBoxPESaleRate.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxPESaleRate.TabIndex = 37
        Me.CheckBoxPESaleRate.Text = "Sale Rate"
        Me.CheckBoxPESaleRate.UseVisualStyleBackColor = True
        Me.CheckBoxPESaleRate.Visible = False
        '
        'CheckBoxPEDiscount
        '
        Me.CheckBoxPEDiscount.AutoSize = True
        Me.CheckBoxPEDiscount.Location = New System.Drawing.Point(817, 253)
        Me.CheckBoxPEDiscount.Name = "CheckBoxPEDiscount"
        Me.CheckBoxPEDiscount.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxPEDiscount.TabIndex = 36
        Me.CheckBoxPEDiscount.Text = "Discount"
        Me.CheckBoxPEDiscount.UseVisualStyleBackColor = True
        Me.CheckBoxPEDiscount.Visible = False
        '
        'CheckBoxPEMRP
        '
        Me.CheckBoxPEMRP.AutoSize = True
        Me.CheckBoxPEMRP.Checked = True
        Me.CheckBoxPEMRP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPEMRP.Location = New System.Drawing.Point(658, 252)
        Me.CheckBoxPEMRP.Name = "CheckBoxPEMRP"
        Me.CheckBoxPEMRP.Size = New System.Drawing.Size(50, 17)
        Me.CheckBoxPEMRP.TabIndex = 35
        Me.CheckBoxPEMRP.Text = "MRP"
        Me.CheckBoxPEMRP.UseVisualStyleBackColor = True
        Me.CheckBoxPEMRP.Visible = False
        '
        'CheckBoxBatchWitMRP
        '
        Me.CheckBoxBatchWitMRP.AutoSize = True
        Me.CheckBoxBatchWitMRP.Checked = True
        Me.CheckBoxBatchWitMRP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxBatchWitMRP.Location = New System.Drawing.Point(186, 241)
        Me.CheckBoxBatchWitMRP.Name = "CheckBoxBatchWitMRP"
        Me.CheckBoxBatchWitMRP.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxBatchWitMRP.TabIndex = 34
        Me.CheckBoxBatchWitMRP.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(502, 249)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(147, 20)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Product Element "
        Me.Label10.Visible = False
        '
        'TextBoxBatchHeader
        '
        Me.TextBoxBatchHeader.Location = New System.Drawing.Point(186, 211)
        Me.TextBoxBatchHeader.Name = "TextBoxBatchHeader"
        Me.TextBoxBatchHeader.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxBatchHeader.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.TextBoxBatchHeader, "Show All Product if Product below Max")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(27, 211)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 20)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Batch Header"
        '
        'CompanyRadioButton
        '
        Me.CompanyRadioButton.AutoSize = True
        Me.CompanyRadioButton.Location = New System.Drawing.Point(292, 124)
        Me.CompanyRadioButton.Name = "CompanyRadioButton"
        Me.CompanyRadioButton.Size = New System.Drawing.Size(69, 17)
        Me.CompanyRadioButton.TabIndex = 23
        Me.CompanyRadioButton.Text = "Company"
        Me.CompanyRadioButton.UseVisualStyleBackColor = True
        '
        'TakeOrderComboBox
        '
        Me.TakeOrderComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TakeOrderComboBox.FormattingEnabled = True
        Me.TakeOrderComboBox.Items.AddRange(New Object() {"With Stock", "All Products"})
        Me.TakeOrderComboBox.Location = New System.Drawing.Point(429, 155)
        Me.TakeOrderComboBox.Name = "TakeOrderComboBox"
        Me.TakeOrderComboBox.Size = New System.Drawing.Size(121, 21)
        Me.TakeOrderComboBox.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.TakeOrderComboBox, "Enable Disable Product if Product Stock have '0' Stock")
        '
        'GroupRadioButton
        '
        Me.GroupRadioButton.AutoSize = True
        Me.GroupRadioButton.Location = New System.Drawing.Point(232, 125)
        Me.GroupRadioButton.Name = "GroupRadioButton"
        Me.GroupRadioButton.Size = New System.Drawing.Size(54, 17)
        Me.GroupRadioButton.TabIndex = 22
        Me.GroupRadioButton.Text = "Group"
        Me.GroupRadioButton.UseVisualStyleBackColor = True
        '
        'ProdShowComboBox
        '
        Me.ProdShowComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProdShowComboBox.FormattingEnabled = True
        Me.ProdShowComboBox.Items.AddRange(New Object() {"With Stock", "All Products", "With Stock + View Only"})
        Me.ProdShowComboBox.Location = New System.Drawing.Point(186, 153)
        Me.ProdShowComboBox.Name = "ProdShowComboBox"
        Me.ProdShowComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ProdShowComboBox.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.ProdShowComboBox, "Stock: Shows products that are in stock only." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All Products: Shows all products, in stock or out of stock." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "With " &
                "Stock + View-Only: Shows in-stock products that are viewable but not purchasable")
        '
        'AllRadioButton
        '
        Me.AllRadioButton.AutoSize = True
        Me.AllRadioButton.ForeColor = System.Drawing.Color.Black
        Me.AllRadioButton.Location = New System.Drawing.Point(186, 124)
        Me.AllRadioButton.Name = "AllRadioButton"
        Me.AllRadioButton.Size = New System.Drawing.Size(36, 17)
        Me.AllRadioButton.TabIndex = 21
        Me.AllRadioButton.Text = "All"
        Me.AllRadioButton.UseVisualStyleBackColor = True
        '
        'GCompComboBox
        '
        Me.GCompComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GCompComboBox.FormattingEnabled = True
        Me.GCompComboBox.Location = New System.Drawing.Point(367, 124)
        Me.GCompComboBox.Name = "GCompComboBox"
        Me.GCompComboBox.Size = New System.Drawing.Size(132, 21)
        Me.GCompComboBox.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.GCompComboBox, "Select Company/Group Name")
        '
        'MaxTextBox
        '
        Me.MaxTextBox.Location = New System.Drawing.Point(186, 95)
        Me.MaxTextBox.Name = "MaxTextBox"
        Me.MaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MaxTextBox.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.MaxTextBox, "Show All Product if Product below Max")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(325, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 17)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Take Order"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(27, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 20)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Max For All Prodct"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(27, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 20)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Product show"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(27, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 20)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Default Product"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(27, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 20)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Get Order Qty In "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(27, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 20)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Sale Rate change"
        '
        'PcsCaseComboBox
        '
        Me.PcsCaseComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PcsCaseComboBox.FormattingEnabled = True
        Me.PcsCaseComboBox.Items.AddRange(New Object() {"Pcs", "Pcs And Case", "Pcs And  Dozen", "Pcs And Case And Dozen"})
        Me.PcsCaseComboBox.Location = New System.Drawing.Point(186, 57)
        Me.PcsCaseComboBox.Name = "PcsCaseComboBox"
        Me.PcsCaseComboBox.Size = New System.Drawing.Size(340, 21)
        Me.PcsCaseComboBox.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.PcsCaseComboBox, "Get Order Qty In Pcs,Case,Dozen")
        '
        'ddlSaleRateChange
        '
        Me.ddlSaleRateChange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlSaleRateChange.FormattingEnabled = True
        Me.ddlSaleRateChange.Items.AddRange(New Object() {"Sale Rate Can Not Be Changed", "Sale Rate Can Be Changed", "Sale Rate Change Greater (Not Less To Original Rate)"})
        Me.ddlSaleRateChange.Location = New System.Drawing.Point(186, 30)
        Me.ddlSaleRateChange.Name = "ddlSaleRateChange"
        Me.ddlSaleRateChange.Size = New System.Drawing.Size(340, 21)
        Me.ddlSaleRateChange.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.ddlSaleRateChange, "Select Rate Change Allow or Not")
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(905, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(12, 390)
        Me.Panel6.TabIndex = 17
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(12, 390)
        Me.Panel5.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(919, 465)
        Me.Panel1.TabIndex = 1
        '
        'frmControlPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 465)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmControlPanel"
        Me.Text = "frmControlPanel"
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ddlSaleRateChange As System.Windows.Forms.ComboBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PcsCaseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TakeOrderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ProdShowComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CompanyRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AllRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GCompComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxPESaleRate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPEDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPEMRP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBatchWitMRP As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBatchHeader As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CBPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents ChkCompanyWiseProductWithPartyWise As System.Windows.Forms.CheckBox
    Friend WithEvents LabelAskOTPInOrder As System.Windows.Forms.Label
    Public WithEvents CheckBoxOrderOTP As System.Windows.Forms.CheckBox
End Class
