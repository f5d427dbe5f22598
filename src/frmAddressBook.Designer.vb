<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddressBook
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.cmdBulkDelete = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.txtSearch1 = New System.Windows.Forms.TextBox()
        Me.lblFarmerName = New System.Windows.Forms.Label()
        Me.txtSearch2 = New System.Windows.Forms.TextBox()
        Me.lblMobileName = New System.Windows.Forms.Label()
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
        Me.lblClose = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.fraSMS.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkSelectAll)
        Me.Panel1.Controls.Add(Me.cmdBulkDelete)
        Me.Panel1.Controls.Add(Me.lblCount)
        Me.Panel1.Controls.Add(Me.cmdImport)
        Me.Panel1.Controls.Add(Me.cmdExport)
        Me.Panel1.Controls.Add(Me.cmdSMS)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdNew)
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1041, 49)
        Me.Panel1.TabIndex = 2
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Checked = True
        Me.chkSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelectAll.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Transparent
        Me.chkSelectAll.Location = New System.Drawing.Point(218, 12)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(81, 22)
        Me.chkSelectAll.TabIndex = 86
        Me.chkSelectAll.Text = "&Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'cmdBulkDelete
        '
        Me.cmdBulkDelete.BackColor = System.Drawing.Color.White
        Me.cmdBulkDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdBulkDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBulkDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBulkDelete.Location = New System.Drawing.Point(827, 7)
        Me.cmdBulkDelete.Name = "cmdBulkDelete"
        Me.cmdBulkDelete.Size = New System.Drawing.Size(123, 32)
        Me.cmdBulkDelete.TabIndex = 8
        Me.cmdBulkDelete.Text = "Bulk Delete"
        Me.cmdBulkDelete.UseVisualStyleBackColor = False
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.White
        Me.lblCount.Location = New System.Drawing.Point(347, 16)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(0, 18)
        Me.lblCount.TabIndex = 7
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.Color.White
        Me.cmdImport.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImport.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImport.Location = New System.Drawing.Point(737, 7)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(84, 32)
        Me.cmdImport.TabIndex = 6
        Me.cmdImport.Text = "&Import"
        Me.cmdImport.UseVisualStyleBackColor = False
        '
        'cmdExport
        '
        Me.cmdExport.BackColor = System.Drawing.Color.White
        Me.cmdExport.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExport.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExport.Location = New System.Drawing.Point(594, 7)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(137, 32)
        Me.cmdExport.TabIndex = 5
        Me.cmdExport.Text = "E&xport to Excel"
        Me.cmdExport.UseVisualStyleBackColor = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = System.Drawing.Color.White
        Me.cmdSMS.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSMS.Location = New System.Drawing.Point(508, 7)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(80, 32)
        Me.cmdSMS.TabIndex = 4
        Me.cmdSMS.Text = "&SMS"
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.White
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(956, 7)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 32)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.White
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(422, 7)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(80, 32)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.Color.White
        Me.cmdNew.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(333, 7)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(83, 32)
        Me.cmdNew.TabIndex = 0
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lblHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(11, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(180, 33)
        Me.lblHeader.TabIndex = 1
        Me.lblHeader.Text = "FARMER BOOK"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(15, 63)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(40, 18)
        Me.lblCode.TabIndex = 26
        Me.lblCode.Text = "Code"
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(61, 59)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(209, 27)
        Me.txtSearch.TabIndex = 25
        '
        'txtSearch1
        '
        Me.txtSearch1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch1.Location = New System.Drawing.Point(334, 59)
        Me.txtSearch1.Name = "txtSearch1"
        Me.txtSearch1.Size = New System.Drawing.Size(350, 27)
        Me.txtSearch1.TabIndex = 27
        '
        'lblFarmerName
        '
        Me.lblFarmerName.AutoSize = True
        Me.lblFarmerName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmerName.Location = New System.Drawing.Point(276, 63)
        Me.lblFarmerName.Name = "lblFarmerName"
        Me.lblFarmerName.Size = New System.Drawing.Size(52, 18)
        Me.lblFarmerName.TabIndex = 28
        Me.lblFarmerName.Text = "Farmer"
        '
        'txtSearch2
        '
        Me.txtSearch2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch2.Location = New System.Drawing.Point(757, 59)
        Me.txtSearch2.Name = "txtSearch2"
        Me.txtSearch2.Size = New System.Drawing.Size(275, 27)
        Me.txtSearch2.TabIndex = 29
        '
        'lblMobileName
        '
        Me.lblMobileName.AutoSize = True
        Me.lblMobileName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileName.Location = New System.Drawing.Point(698, 63)
        Me.lblMobileName.Name = "lblMobileName"
        Me.lblMobileName.Size = New System.Drawing.Size(53, 18)
        Me.lblMobileName.TabIndex = 30
        Me.lblMobileName.Text = "Mobile"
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
        Me.fraSMS.Controls.Add(Me.lblClose)
        Me.fraSMS.Location = New System.Drawing.Point(161, 199)
        Me.fraSMS.Name = "fraSMS"
        Me.fraSMS.Size = New System.Drawing.Size(673, 209)
        Me.fraSMS.TabIndex = 31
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
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.Purple
        Me.lblClose.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Location = New System.Drawing.Point(1, 0)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(672, 21)
        Me.lblClose.TabIndex = 29
        Me.lblClose.Text = "                                                    SEND SELECTED SMS TO FARMER                                            X"
        '
        'Timer1
        '
        '
        'Lv1
        '
        Me.Lv1.CheckBoxes = True
        Me.Lv1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.Location = New System.Drawing.Point(9, 92)
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(1032, 446)
        Me.Lv1.TabIndex = 32
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtAccountID)
        Me.Panel2.Controls.Add(Me.txtPath)
        Me.Panel2.Location = New System.Drawing.Point(147, 135)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 100)
        Me.Panel2.TabIndex = 33
        Me.Panel2.Visible = False
        '
        'txtAccountID
        '
        Me.txtAccountID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountID.Location = New System.Drawing.Point(72, 37)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Size = New System.Drawing.Size(56, 27)
        Me.txtAccountID.TabIndex = 44
        '
        'txtPath
        '
        Me.txtPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPath.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPath.Location = New System.Drawing.Point(14, 37)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(31, 27)
        Me.txtPath.TabIndex = 43
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmAddressBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(1044, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.fraSMS)
        Me.Controls.Add(Me.lblMobileName)
        Me.Controls.Add(Me.txtSearch2)
        Me.Controls.Add(Me.lblFarmerName)
        Me.Controls.Add(Me.txtSearch1)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lv1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmAddressBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAddressBook"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraSMS.ResumeLayout(False)
        Me.fraSMS.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch1 As System.Windows.Forms.TextBox
    Friend WithEvents lblFarmerName As System.Windows.Forms.Label
    Friend WithEvents txtSearch2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMobileName As System.Windows.Forms.Label
    Friend WithEvents fraSMS As System.Windows.Forms.Panel
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents cmdWhatsapp As System.Windows.Forms.Button
    Friend WithEvents cmdSendSMS As System.Windows.Forms.Button
    Friend WithEvents lblTemp5 As System.Windows.Forms.Label
    Friend WithEvents lblTemp4 As System.Windows.Forms.Label
    Friend WithEvents lblTemp1 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblDefine As System.Windows.Forms.Label
    Friend WithEvents lblSMS As System.Windows.Forms.Label
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lv1 As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents txtAccountID As System.Windows.Forms.TextBox
    Friend WithEvents cmdBulkDelete As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
End Class
