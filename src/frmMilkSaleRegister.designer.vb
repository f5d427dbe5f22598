<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMilkSaleRegister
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMilkSaleRegister))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.fraSMS = New System.Windows.Forms.Panel()
        Me.lblSMS = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.lblDefine = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmdWhatsapp = New System.Windows.Forms.Button()
        Me.cmdSendSMS = New System.Windows.Forms.Button()
        Me.lblTemp5 = New System.Windows.Forms.Label()
        Me.lblTemp4 = New System.Windows.Forms.Label()
        Me.lblTemp1 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblClose1 = New System.Windows.Forms.Label()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.cboMilkType = New System.Windows.Forms.ComboBox()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.lblFarmerName = New System.Windows.Forms.Label()
        Me.lblCodeName = New System.Windows.Forms.Label()
        Me.lblShift = New System.Windows.Forms.Label()
        Me.lblMilkType = New System.Windows.Forms.Label()
        Me.txtSearch2 = New System.Windows.Forms.TextBox()
        Me.txtSearch1 = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cboShift = New System.Windows.Forms.ComboBox()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblV6 = New System.Windows.Forms.Label()
        Me.lblV5 = New System.Windows.Forms.Label()
        Me.lblV4 = New System.Windows.Forms.Label()
        Me.lblV3 = New System.Windows.Forms.Label()
        Me.lblV2 = New System.Windows.Forms.Label()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.txtSubtotal = New System.Windows.Forms.TextBox()
        Me.txtV3 = New System.Windows.Forms.TextBox()
        Me.txtV4 = New System.Windows.Forms.TextBox()
        Me.txtV2 = New System.Windows.Forms.TextBox()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.fraSMS.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdSMS)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.fraSMS)
        Me.Panel1.Controls.Add(Me.chkSelectAll)
        Me.Panel1.Controls.Add(Me.cboMilkType)
        Me.Panel1.Controls.Add(Me.Lv1)
        Me.Panel1.Controls.Add(Me.lblMobile)
        Me.Panel1.Controls.Add(Me.lblFarmerName)
        Me.Panel1.Controls.Add(Me.lblCodeName)
        Me.Panel1.Controls.Add(Me.lblShift)
        Me.Panel1.Controls.Add(Me.lblMilkType)
        Me.Panel1.Controls.Add(Me.txtSearch2)
        Me.Panel1.Controls.Add(Me.txtSearch1)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.cboShift)
        Me.Panel1.Controls.Add(Me.lblToDate)
        Me.Panel1.Controls.Add(Me.lblFromDate)
        Me.Panel1.Controls.Add(Me.dtpToDate)
        Me.Panel1.Controls.Add(Me.dtpFromDate)
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1044, 503)
        Me.Panel1.TabIndex = 1
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = System.Drawing.Color.Crimson
        Me.cmdSMS.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSMS.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSMS.ForeColor = System.Drawing.Color.White
        Me.cmdSMS.Location = New System.Drawing.Point(870, 35)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(77, 32)
        Me.cmdSMS.TabIndex = 93
        Me.cmdSMS.Text = "SMS"
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(953, 35)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(77, 32)
        Me.cmdClose.TabIndex = 92
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Green
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(787, 35)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(77, 32)
        Me.cmdPrint.TabIndex = 91
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.cmdOK.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(704, 35)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 32)
        Me.cmdOK.TabIndex = 90
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'fraSMS
        '
        Me.fraSMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraSMS.Controls.Add(Me.lblSMS)
        Me.fraSMS.Controls.Add(Me.lblLength)
        Me.fraSMS.Controls.Add(Me.lblSelect)
        Me.fraSMS.Controls.Add(Me.lblDefine)
        Me.fraSMS.Controls.Add(Me.lblStatus)
        Me.fraSMS.Controls.Add(Me.cmdWhatsapp)
        Me.fraSMS.Controls.Add(Me.cmdSendSMS)
        Me.fraSMS.Controls.Add(Me.lblTemp5)
        Me.fraSMS.Controls.Add(Me.lblTemp4)
        Me.fraSMS.Controls.Add(Me.lblTemp1)
        Me.fraSMS.Controls.Add(Me.txtMessage)
        Me.fraSMS.Controls.Add(Me.lblClose1)
        Me.fraSMS.Location = New System.Drawing.Point(187, 185)
        Me.fraSMS.Name = "fraSMS"
        Me.fraSMS.Size = New System.Drawing.Size(673, 209)
        Me.fraSMS.TabIndex = 89
        Me.fraSMS.Visible = False
        '
        'lblSMS
        '
        Me.lblSMS.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSMS.Location = New System.Drawing.Point(574, 53)
        Me.lblSMS.Name = "lblSMS"
        Me.lblSMS.Size = New System.Drawing.Size(66, 14)
        Me.lblSMS.TabIndex = 40
        '
        'lblLength
        '
        Me.lblLength.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.Location = New System.Drawing.Point(593, 31)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(66, 14)
        Me.lblLength.TabIndex = 39
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSelect.Location = New System.Drawing.Point(505, 186)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(151, 14)
        Me.lblSelect.TabIndex = 38
        Me.lblSelect.Text = "Select SMS Template to Send"
        '
        'lblDefine
        '
        Me.lblDefine.AutoSize = True
        Me.lblDefine.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDefine.Location = New System.Drawing.Point(505, 164)
        Me.lblDefine.Name = "lblDefine"
        Me.lblDefine.Size = New System.Drawing.Size(149, 14)
        Me.lblDefine.TabIndex = 37
        Me.lblDefine.Text = "Define a New SMS Template"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(7, 177)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(470, 18)
        Me.lblStatus.TabIndex = 36
        Me.lblStatus.Text = "To Enable sending SMS, make sure you have correctly entered SMS API in Options"
        '
        'cmdWhatsapp
        '
        Me.cmdWhatsapp.BackColor = System.Drawing.Color.Purple
        Me.cmdWhatsapp.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdWhatsapp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdWhatsapp.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWhatsapp.ForeColor = System.Drawing.Color.White
        Me.cmdWhatsapp.Location = New System.Drawing.Point(504, 121)
        Me.cmdWhatsapp.Name = "cmdWhatsapp"
        Me.cmdWhatsapp.Size = New System.Drawing.Size(155, 38)
        Me.cmdWhatsapp.TabIndex = 35
        Me.cmdWhatsapp.Text = "Send Whatsapp"
        Me.cmdWhatsapp.UseVisualStyleBackColor = False
        Me.cmdWhatsapp.Visible = False
        '
        'cmdSendSMS
        '
        Me.cmdSendSMS.BackColor = System.Drawing.Color.Purple
        Me.cmdSendSMS.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSendSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSendSMS.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendSMS.ForeColor = System.Drawing.Color.White
        Me.cmdSendSMS.Location = New System.Drawing.Point(504, 75)
        Me.cmdSendSMS.Name = "cmdSendSMS"
        Me.cmdSendSMS.Size = New System.Drawing.Size(155, 38)
        Me.cmdSendSMS.TabIndex = 34
        Me.cmdSendSMS.Text = "Send SMS"
        Me.cmdSendSMS.UseVisualStyleBackColor = False
        '
        'lblTemp5
        '
        Me.lblTemp5.AutoSize = True
        Me.lblTemp5.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp5.Location = New System.Drawing.Point(501, 53)
        Me.lblTemp5.Name = "lblTemp5"
        Me.lblTemp5.Size = New System.Drawing.Size(62, 14)
        Me.lblTemp5.TabIndex = 33
        Me.lblTemp5.Text = "No. of SMS"
        '
        'lblTemp4
        '
        Me.lblTemp4.AutoSize = True
        Me.lblTemp4.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp4.Location = New System.Drawing.Point(501, 31)
        Me.lblTemp4.Name = "lblTemp4"
        Me.lblTemp4.Size = New System.Drawing.Size(86, 14)
        Me.lblTemp4.TabIndex = 32
        Me.lblTemp4.Text = "Total Characters"
        '
        'lblTemp1
        '
        Me.lblTemp1.AutoSize = True
        Me.lblTemp1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTemp1.Location = New System.Drawing.Point(13, 31)
        Me.lblTemp1.Name = "lblTemp1"
        Me.lblTemp1.Size = New System.Drawing.Size(262, 18)
        Me.lblTemp1.TabIndex = 31
        Me.lblTemp1.Text = "Send this message to the selected customers"
        '
        'txtMessage
        '
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(5, 49)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(490, 125)
        Me.txtMessage.TabIndex = 30
        '
        'lblClose1
        '
        Me.lblClose1.BackColor = System.Drawing.Color.Purple
        Me.lblClose1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose1.ForeColor = System.Drawing.Color.White
        Me.lblClose1.Location = New System.Drawing.Point(1, 0)
        Me.lblClose1.Name = "lblClose1"
        Me.lblClose1.Size = New System.Drawing.Size(672, 21)
        Me.lblClose1.TabIndex = 29
        Me.lblClose1.Text = "                                                    SEND SELECTED SMS TO F" & _
    "ARMER                                            X"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Location = New System.Drawing.Point(253, 60)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(42, 22)
        Me.chkSelectAll.TabIndex = 85
        Me.chkSelectAll.Text = "&All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'cboMilkType
        '
        Me.cboMilkType.BackColor = System.Drawing.Color.White
        Me.cboMilkType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMilkType.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMilkType.FormattingEnabled = True
        Me.cboMilkType.Items.AddRange(New Object() {"BM + CM", "BM", "CM "})
        Me.cboMilkType.Location = New System.Drawing.Point(12, 102)
        Me.cboMilkType.Name = "cboMilkType"
        Me.cboMilkType.Size = New System.Drawing.Size(194, 44)
        Me.cboMilkType.TabIndex = 38
        '
        'Lv1
        '
        Me.Lv1.CheckBoxes = True
        Me.Lv1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.Location = New System.Drawing.Point(12, 153)
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(1020, 347)
        Me.Lv1.TabIndex = 3
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.ForeColor = System.Drawing.Color.Black
        Me.lblMobile.Location = New System.Drawing.Point(890, 85)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(53, 18)
        Me.lblMobile.TabIndex = 37
        Me.lblMobile.Text = "Mobile"
        '
        'lblFarmerName
        '
        Me.lblFarmerName.AutoSize = True
        Me.lblFarmerName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmerName.ForeColor = System.Drawing.Color.Black
        Me.lblFarmerName.Location = New System.Drawing.Point(619, 85)
        Me.lblFarmerName.Name = "lblFarmerName"
        Me.lblFarmerName.Size = New System.Drawing.Size(92, 18)
        Me.lblFarmerName.TabIndex = 36
        Me.lblFarmerName.Text = "Farmer Name"
        '
        'lblCodeName
        '
        Me.lblCodeName.AutoSize = True
        Me.lblCodeName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeName.ForeColor = System.Drawing.Color.Black
        Me.lblCodeName.Location = New System.Drawing.Point(419, 85)
        Me.lblCodeName.Name = "lblCodeName"
        Me.lblCodeName.Size = New System.Drawing.Size(75, 18)
        Me.lblCodeName.TabIndex = 35
        Me.lblCodeName.Text = "Party Code"
        '
        'lblShift
        '
        Me.lblShift.AutoSize = True
        Me.lblShift.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShift.ForeColor = System.Drawing.Color.Black
        Me.lblShift.Location = New System.Drawing.Point(270, 85)
        Me.lblShift.Name = "lblShift"
        Me.lblShift.Size = New System.Drawing.Size(37, 18)
        Me.lblShift.TabIndex = 34
        Me.lblShift.Text = "Shift"
        '
        'lblMilkType
        '
        Me.lblMilkType.AutoSize = True
        Me.lblMilkType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilkType.ForeColor = System.Drawing.Color.Black
        Me.lblMilkType.Location = New System.Drawing.Point(74, 85)
        Me.lblMilkType.Name = "lblMilkType"
        Me.lblMilkType.Size = New System.Drawing.Size(69, 18)
        Me.lblMilkType.TabIndex = 33
        Me.lblMilkType.Text = "Milk Type"
        '
        'txtSearch2
        '
        Me.txtSearch2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtSearch2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch2.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch2.Location = New System.Drawing.Point(809, 103)
        Me.txtSearch2.Name = "txtSearch2"
        Me.txtSearch2.Size = New System.Drawing.Size(221, 43)
        Me.txtSearch2.TabIndex = 9
        Me.txtSearch2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSearch1
        '
        Me.txtSearch1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtSearch1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch1.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch1.Location = New System.Drawing.Point(542, 103)
        Me.txtSearch1.Name = "txtSearch1"
        Me.txtSearch1.Size = New System.Drawing.Size(261, 43)
        Me.txtSearch1.TabIndex = 7
        Me.txtSearch1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(395, 103)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(141, 43)
        Me.txtSearch.TabIndex = 6
        Me.txtSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboShift
        '
        Me.cboShift.BackColor = System.Drawing.Color.White
        Me.cboShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShift.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShift.FormattingEnabled = True
        Me.cboShift.Items.AddRange(New Object() {"Both Shifts", "Morning", "Evening"})
        Me.cboShift.Location = New System.Drawing.Point(212, 103)
        Me.cboShift.Name = "cboShift"
        Me.cboShift.Size = New System.Drawing.Size(177, 44)
        Me.cboShift.TabIndex = 5
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(597, 23)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(22, 18)
        Me.lblToDate.TabIndex = 27
        Me.lblToDate.Text = "To"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(429, 23)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(40, 18)
        Me.lblFromDate.TabIndex = 26
        Me.lblFromDate.Text = "From"
        '
        'dtpToDate
        '
        Me.dtpToDate.CalendarFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpToDate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(542, 41)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(154, 26)
        Me.dtpToDate.TabIndex = 1
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CalendarFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpFromDate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(382, 41)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(154, 26)
        Me.dtpFromDate.TabIndex = 0
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.White
        Me.lblHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeader.Location = New System.Drawing.Point(101, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(187, 32)
        Me.lblHeader.TabIndex = 5
        Me.lblHeader.Text = "SALE REGISTER"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(83, 57)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1044, 503)
        Me.ShapeContainer1.TabIndex = 6
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 105
        Me.LineShape4.X2 = 220
        Me.LineShape4.Y1 = 66
        Me.LineShape4.Y2 = 66
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 105
        Me.LineShape3.X2 = 220
        Me.LineShape3.Y1 = 58
        Me.LineShape3.Y2 = 58
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 105
        Me.LineShape1.X2 = 348
        Me.LineShape1.Y1 = 50
        Me.LineShape1.Y2 = 50
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 105
        Me.LineShape2.X2 = 348
        Me.LineShape2.Y1 = 42
        Me.LineShape2.Y2 = 42
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 524)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(363, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 46
        Me.ProgressBar1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblV6)
        Me.Panel2.Controls.Add(Me.lblV5)
        Me.Panel2.Controls.Add(Me.lblV4)
        Me.Panel2.Controls.Add(Me.lblV3)
        Me.Panel2.Controls.Add(Me.lblV2)
        Me.Panel2.Controls.Add(Me.lblV1)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.txtV3)
        Me.Panel2.Controls.Add(Me.txtV4)
        Me.Panel2.Controls.Add(Me.txtV2)
        Me.Panel2.Controls.Add(Me.txtV1)
        Me.Panel2.Controls.Add(Me.txtQty)
        Me.Panel2.Location = New System.Drawing.Point(375, 506)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(663, 50)
        Me.Panel2.TabIndex = 45
        '
        'lblV6
        '
        Me.lblV6.AutoSize = True
        Me.lblV6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV6.ForeColor = System.Drawing.Color.Black
        Me.lblV6.Location = New System.Drawing.Point(566, 3)
        Me.lblV6.Name = "lblV6"
        Me.lblV6.Size = New System.Drawing.Size(53, 15)
        Me.lblV6.TabIndex = 29
        Me.lblV6.Text = "Subtotal"
        '
        'lblV5
        '
        Me.lblV5.AutoSize = True
        Me.lblV5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV5.ForeColor = System.Drawing.Color.Black
        Me.lblV5.Location = New System.Drawing.Point(452, 3)
        Me.lblV5.Name = "lblV5"
        Me.lblV5.Size = New System.Drawing.Size(73, 15)
        Me.lblV5.TabIndex = 28
        Me.lblV5.Text = "Total SNF Kg"
        '
        'lblV4
        '
        Me.lblV4.AutoSize = True
        Me.lblV4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV4.ForeColor = System.Drawing.Color.Black
        Me.lblV4.Location = New System.Drawing.Point(344, 3)
        Me.lblV4.Name = "lblV4"
        Me.lblV4.Size = New System.Drawing.Size(66, 15)
        Me.lblV4.TabIndex = 27
        Me.lblV4.Text = "Avg. SNF %"
        '
        'lblV3
        '
        Me.lblV3.AutoSize = True
        Me.lblV3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV3.ForeColor = System.Drawing.Color.Black
        Me.lblV3.Location = New System.Drawing.Point(240, 3)
        Me.lblV3.Name = "lblV3"
        Me.lblV3.Size = New System.Drawing.Size(69, 15)
        Me.lblV3.TabIndex = 26
        Me.lblV3.Text = "Total Fat Kg"
        '
        'lblV2
        '
        Me.lblV2.AutoSize = True
        Me.lblV2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV2.ForeColor = System.Drawing.Color.Black
        Me.lblV2.Location = New System.Drawing.Point(135, 3)
        Me.lblV2.Name = "lblV2"
        Me.lblV2.Size = New System.Drawing.Size(62, 15)
        Me.lblV2.TabIndex = 25
        Me.lblV2.Text = "Avg. Fat %"
        '
        'lblV1
        '
        Me.lblV1.AutoSize = True
        Me.lblV1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV1.ForeColor = System.Drawing.Color.Black
        Me.lblV1.Location = New System.Drawing.Point(29, 3)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(57, 15)
        Me.lblV1.TabIndex = 24
        Me.lblV1.Text = "Total Ltrs"
        '
        'txtSubtotal
        '
        Me.txtSubtotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtSubtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubtotal.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotal.Location = New System.Drawing.Point(543, 18)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(108, 27)
        Me.txtSubtotal.TabIndex = 20
        Me.txtSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV3
        '
        Me.txtV3.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV3.Location = New System.Drawing.Point(435, 18)
        Me.txtV3.Name = "txtV3"
        Me.txtV3.Size = New System.Drawing.Size(108, 27)
        Me.txtV3.TabIndex = 19
        Me.txtV3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV4
        '
        Me.txtV4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV4.Location = New System.Drawing.Point(327, 18)
        Me.txtV4.Name = "txtV4"
        Me.txtV4.Size = New System.Drawing.Size(108, 27)
        Me.txtV4.TabIndex = 18
        Me.txtV4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV2
        '
        Me.txtV2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV2.Location = New System.Drawing.Point(219, 18)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.Size = New System.Drawing.Size(108, 27)
        Me.txtV2.TabIndex = 17
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV1
        '
        Me.txtV1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(111, 18)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.Size = New System.Drawing.Size(108, 27)
        Me.txtV1.TabIndex = 16
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQty.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(3, 18)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(108, 27)
        Me.txtQty.TabIndex = 15
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.White
        Me.cmdDelete.Location = New System.Drawing.Point(12, 518)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(113, 32)
        Me.cmdDelete.TabIndex = 47
        Me.cmdDelete.Text = "Bulk De&lete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'frmMilkSaleRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 562)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmMilkSaleRegister"
        Me.Text = "frmMilkSaleRegister"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraSMS.ResumeLayout(False)
        Me.fraSMS.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboMilkType As System.Windows.Forms.ComboBox
    Friend WithEvents Lv1 As System.Windows.Forms.ListView
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents lblFarmerName As System.Windows.Forms.Label
    Friend WithEvents lblCodeName As System.Windows.Forms.Label
    Friend WithEvents lblShift As System.Windows.Forms.Label
    Friend WithEvents lblMilkType As System.Windows.Forms.Label
    Friend WithEvents txtSearch2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboShift As System.Windows.Forms.ComboBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblV6 As System.Windows.Forms.Label
    Friend WithEvents lblV5 As System.Windows.Forms.Label
    Friend WithEvents lblV4 As System.Windows.Forms.Label
    Friend WithEvents lblV3 As System.Windows.Forms.Label
    Friend WithEvents lblV2 As System.Windows.Forms.Label
    Friend WithEvents lblV1 As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents txtV3 As System.Windows.Forms.TextBox
    Friend WithEvents txtV4 As System.Windows.Forms.TextBox
    Friend WithEvents txtV2 As System.Windows.Forms.TextBox
    Friend WithEvents txtV1 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents fraSMS As System.Windows.Forms.Panel
    Friend WithEvents lblSMS As System.Windows.Forms.Label
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblDefine As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdWhatsapp As System.Windows.Forms.Button
    Friend WithEvents cmdSendSMS As System.Windows.Forms.Button
    Friend WithEvents lblTemp5 As System.Windows.Forms.Label
    Friend WithEvents lblTemp4 As System.Windows.Forms.Label
    Friend WithEvents lblTemp1 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblClose1 As System.Windows.Forms.Label
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
