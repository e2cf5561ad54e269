<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatelogueManagement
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkactive = New System.Windows.Forms.CheckBox()
        Me.Frame6 = New System.Windows.Forms.Panel()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.GbControl = New System.Windows.Forms.GroupBox()
        Me.TxtMobileNo = New System.Windows.Forms.TextBox()
        Me.CbShowAvailableStock = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtgroup = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Chksalerate = New System.Windows.Forms.CheckBox()
        Me.Chkshowmrp = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ProdShowComboBox = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GCompComboBox = New System.Windows.Forms.ComboBox()
        Me.RdDesc = New System.Windows.Forms.RadioButton()
        Me.RdAsc = New System.Windows.Forms.RadioButton()
        Me.PnlSort = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RbCompany = New System.Windows.Forms.RadioButton()
        Me.Rbgroup = New System.Windows.Forms.RadioButton()
        Me.Rball = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame6.SuspendLayout()
        Me.GbControl.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(645, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cataloge Management Setting "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkactive
        '
        Me.chkactive.AutoSize = True
        Me.chkactive.BackColor = System.Drawing.Color.Silver
        Me.chkactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkactive.Location = New System.Drawing.Point(10, 5)
        Me.chkactive.Name = "chkactive"
        Me.chkactive.Size = New System.Drawing.Size(186, 20)
        Me.chkactive.TabIndex = 1
        Me.chkactive.Text = "Active On Cataloge Setting"
        Me.ToolTip1.SetToolTip(Me.chkactive, "Click On Active Show on Cataloge setting Section ")
        Me.chkactive.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Frame6.CausesValidation = False
        Me.Frame6.Controls.Add(Me.Command5)
        Me.Frame6.Controls.Add(Me.btnclose)
        Me.Frame6.Controls.Add(Me.BtnSubmit)
        Me.Frame6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(273, 300)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(316, 33)
        Me.Frame6.TabIndex = 1
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.Color.Green
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(376, 4)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(81, 25)
        Me.Command5.TabIndex = 45
        Me.Command5.Text = "Pre&view"
        Me.Command5.UseVisualStyleBackColor = False
        Me.Command5.Visible = False
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.Lime
        Me.btnclose.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnclose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnclose.Location = New System.Drawing.Point(178, 5)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnclose.Size = New System.Drawing.Size(130, 25)
        Me.btnclose.TabIndex = 1
        Me.btnclose.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.btnclose, "Press On Close Buttom & Ctrl+C This Form Will Be Close")
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'BtnSubmit
        '
        Me.BtnSubmit.BackColor = System.Drawing.Color.Lime
        Me.BtnSubmit.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnSubmit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubmit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSubmit.Location = New System.Drawing.Point(12, 5)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSubmit.Size = New System.Drawing.Size(134, 25)
        Me.BtnSubmit.TabIndex = 0
        Me.BtnSubmit.Text = "&Submit"
        Me.ToolTip1.SetToolTip(Me.BtnSubmit, "This Record will be  Saved & Modify" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When Press On Submit Buttom & Ctrl+S")
        Me.BtnSubmit.UseVisualStyleBackColor = False
        '
        'GbControl
        '
        Me.GbControl.BackColor = System.Drawing.Color.White
        Me.GbControl.Controls.Add(Me.TxtMobileNo)
        Me.GbControl.Controls.Add(Me.CbShowAvailableStock)
        Me.GbControl.Controls.Add(Me.Label16)
        Me.GbControl.Controls.Add(Me.Label15)
        Me.GbControl.Controls.Add(Me.Label14)
        Me.GbControl.Controls.Add(Me.Label13)
        Me.GbControl.Controls.Add(Me.txtcompany)
        Me.GbControl.Controls.Add(Me.Label12)
        Me.GbControl.Controls.Add(Me.txtgroup)
        Me.GbControl.Controls.Add(Me.Label11)
        Me.GbControl.Controls.Add(Me.Chksalerate)
        Me.GbControl.Controls.Add(Me.Chkshowmrp)
        Me.GbControl.Controls.Add(Me.Label10)
        Me.GbControl.Controls.Add(Me.ProdShowComboBox)
        Me.GbControl.Controls.Add(Me.Label9)
        Me.GbControl.Controls.Add(Me.Label8)
        Me.GbControl.Controls.Add(Me.Label7)
        Me.GbControl.Controls.Add(Me.Label6)
        Me.GbControl.Controls.Add(Me.Label5)
        Me.GbControl.Controls.Add(Me.GCompComboBox)
        Me.GbControl.Controls.Add(Me.PnlSort)
        Me.GbControl.Controls.Add(Me.Label4)
        Me.GbControl.Controls.Add(Me.Label3)
        Me.GbControl.Controls.Add(Me.Label2)
        Me.GbControl.Controls.Add(Me.RbCompany)
        Me.GbControl.Controls.Add(Me.Rbgroup)
        Me.GbControl.Controls.Add(Me.Rball)
        Me.GbControl.Location = New System.Drawing.Point(3, 33)
        Me.GbControl.Name = "GbControl"
        Me.GbControl.Size = New System.Drawing.Size(634, 264)
        Me.GbControl.TabIndex = 0
        Me.GbControl.TabStop = False
        Me.GbControl.Text = "Cataloge Setting"
        Me.GbControl.Visible = False
        '
        'TxtMobileNo
        '
        Me.TxtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMobileNo.Location = New System.Drawing.Point(128, 109)
        Me.TxtMobileNo.Name = "TxtMobileNo"
        Me.TxtMobileNo.Size = New System.Drawing.Size(150, 26)
        Me.TxtMobileNo.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TxtMobileNo, "WhatsApp No will be Show According to The Organisation Info" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Otherwise You c" & _
        "an put it here too.")
        '
        'CbShowAvailableStock
        '
        Me.CbShowAvailableStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbShowAvailableStock.FormattingEnabled = True
        Me.CbShowAvailableStock.Items.AddRange(New Object() {"With Stock", "Without Sotck"})
        Me.CbShowAvailableStock.Location = New System.Drawing.Point(455, 112)
        Me.CbShowAvailableStock.Name = "CbShowAvailableStock"
        Me.CbShowAvailableStock.Size = New System.Drawing.Size(140, 21)
        Me.CbShowAvailableStock.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.CbShowAvailableStock, "Please Select With Stock Yeh Without Stock Wise Record Saved" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(8, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1, 63)
        Me.Label16.TabIndex = 116
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(589, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(1, 62)
        Me.Label15.TabIndex = 115
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 253)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(582, 1)
        Me.Label14.TabIndex = 114
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 191)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(581, 1)
        Me.Label13.TabIndex = 113
        '
        'txtcompany
        '
        Me.txtcompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcompany.Location = New System.Drawing.Point(276, 226)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(312, 26)
        Me.txtcompany.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtcompany, "Company Heading will be Show According to The Organisation Info" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Otherwise You can pu" & _
        "t it here too." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(304, 23)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Change Name Of Company Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtgroup
        '
        Me.txtgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgroup.Location = New System.Drawing.Point(276, 196)
        Me.txtgroup.Name = "txtgroup"
        Me.txtgroup.Size = New System.Drawing.Size(311, 26)
        Me.txtgroup.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtgroup, "Group Heading will be Show According to The Organisation Info" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Otherwise You can put" & _
        " it here too." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(260, 23)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "Change Name Of Group Heading"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chksalerate
        '
        Me.Chksalerate.AutoSize = True
        Me.Chksalerate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chksalerate.Location = New System.Drawing.Point(428, 156)
        Me.Chksalerate.Name = "Chksalerate"
        Me.Chksalerate.Size = New System.Drawing.Size(157, 24)
        Me.Chksalerate.TabIndex = 8
        Me.Chksalerate.Text = "Show Sale Rate"
        Me.Chksalerate.UseVisualStyleBackColor = True
        '
        'Chkshowmrp
        '
        Me.Chkshowmrp.AutoSize = True
        Me.Chkshowmrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkshowmrp.Location = New System.Drawing.Point(296, 156)
        Me.Chkshowmrp.Name = "Chkshowmrp"
        Me.Chkshowmrp.Size = New System.Drawing.Size(107, 24)
        Me.Chkshowmrp.TabIndex = 7
        Me.Chkshowmrp.Text = "Show Mrp"
        Me.Chkshowmrp.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(281, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 23)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "Show Available Stock"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProdShowComboBox
        '
        Me.ProdShowComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProdShowComboBox.FormattingEnabled = True
        Me.ProdShowComboBox.Items.AddRange(New Object() {"With Stock", "Without Sotck"})
        Me.ProdShowComboBox.Location = New System.Drawing.Point(128, 153)
        Me.ProdShowComboBox.Name = "ProdShowComboBox"
        Me.ProdShowComboBox.Size = New System.Drawing.Size(150, 21)
        Me.ProdShowComboBox.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ProdShowComboBox, "Please Select With Stock Yeh Without Stock Wise Record Saved")
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 23)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Show Product "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 23)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "WhatsApp No"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1, 85)
        Me.Label7.TabIndex = 100
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(594, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1, 85)
        Me.Label6.TabIndex = 99
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(589, 1)
        Me.Label5.TabIndex = 98
        '
        'GCompComboBox
        '
        Me.GCompComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GCompComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GCompComboBox.FormattingEnabled = True
        Me.GCompComboBox.Location = New System.Drawing.Point(364, 68)
        Me.GCompComboBox.Name = "GCompComboBox"
        Me.GCompComboBox.Size = New System.Drawing.Size(223, 26)
        Me.GCompComboBox.TabIndex = 3
        '
        'PnlSort
        '
        Me.PnlSort.Controls.Add(Me.RdDesc)
        Me.PnlSort.Controls.Add(Me.RdAsc)
        Me.PnlSort.Location = New System.Drawing.Point(190, 62)
        Me.PnlSort.Name = "PnlSort"
        Me.PnlSort.Size = New System.Drawing.Size(160, 32)
        Me.PnlSort.TabIndex = 95
        '
        'RdDesc
        '
        Me.RdDesc.AutoSize = True
        Me.RdDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDesc.Location = New System.Drawing.Point(87, 5)
        Me.RdDesc.Name = "RdDesc"
        Me.RdDesc.Size = New System.Drawing.Size(68, 24)
        Me.RdDesc.TabIndex = 96
        Me.RdDesc.Text = "Desc"
        Me.RdDesc.UseVisualStyleBackColor = True
        '
        'RdAsc
        '
        Me.RdAsc.AutoSize = True
        Me.RdAsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAsc.Location = New System.Drawing.Point(7, 4)
        Me.RdAsc.Name = "RdAsc"
        Me.RdAsc.Size = New System.Drawing.Size(57, 24)
        Me.RdAsc.TabIndex = 95
        Me.RdAsc.Text = "Asc"
        Me.RdAsc.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 23)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "Showing Product In "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(7, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(588, 1)
        Me.Label3.TabIndex = 93
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 23)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Show Product "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RbCompany
        '
        Me.RbCompany.AutoSize = True
        Me.RbCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbCompany.Location = New System.Drawing.Point(378, 27)
        Me.RbCompany.Name = "RbCompany"
        Me.RbCompany.Size = New System.Drawing.Size(101, 24)
        Me.RbCompany.TabIndex = 2
        Me.RbCompany.Text = "Company"
        Me.ToolTip1.SetToolTip(Me.RbCompany, "Only For Company Name Showing ")
        Me.RbCompany.UseVisualStyleBackColor = True
        '
        'Rbgroup
        '
        Me.Rbgroup.AutoSize = True
        Me.Rbgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbgroup.Location = New System.Drawing.Point(278, 27)
        Me.Rbgroup.Name = "Rbgroup"
        Me.Rbgroup.Size = New System.Drawing.Size(77, 24)
        Me.Rbgroup.TabIndex = 1
        Me.Rbgroup.Text = "Group"
        Me.ToolTip1.SetToolTip(Me.Rbgroup, "Only For Group Name Showing ")
        Me.Rbgroup.UseVisualStyleBackColor = True
        '
        'Rball
        '
        Me.Rball.AutoSize = True
        Me.Rball.Checked = True
        Me.Rball.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rball.ForeColor = System.Drawing.Color.Black
        Me.Rball.Location = New System.Drawing.Point(196, 27)
        Me.Rball.Name = "Rball"
        Me.Rball.Size = New System.Drawing.Size(47, 24)
        Me.Rball.TabIndex = 0
        Me.Rball.TabStop = True
        Me.Rball.Text = "All"
        Me.Rball.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.setting
        Me.PictureBox1.Location = New System.Drawing.Point(429, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "CATALOGE  MANAGEMENT SETTING"
        '
        'CatelogueManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 336)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GbControl)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.chkactive)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "CatelogueManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CatalogeSetting"
        Me.Frame6.ResumeLayout(False)
        Me.GbControl.ResumeLayout(False)
        Me.GbControl.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents chkactive As System.Windows.Forms.CheckBox
    Public WithEvents Frame6 As System.Windows.Forms.Panel
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents btnclose As System.Windows.Forms.Button
    Public WithEvents BtnSubmit As System.Windows.Forms.Button
    Public WithEvents GbControl As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents RbCompany As System.Windows.Forms.RadioButton
    Public WithEvents Rbgroup As System.Windows.Forms.RadioButton
    Public WithEvents Rball As System.Windows.Forms.RadioButton
    Public WithEvents RdDesc As System.Windows.Forms.RadioButton
    Public WithEvents RdAsc As System.Windows.Forms.RadioButton
    Friend WithEvents PnlSort As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents txtgroup As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Chksalerate As System.Windows.Forms.CheckBox
    Public WithEvents Chkshowmrp As System.Windows.Forms.CheckBox
    Public WithEvents GCompComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents CbShowAvailableStock As System.Windows.Forms.ComboBox
    Public WithEvents ProdShowComboBox As System.Windows.Forms.ComboBox
    Public WithEvents TxtMobileNo As System.Windows.Forms.TextBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
