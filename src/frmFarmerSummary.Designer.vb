<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFarmerSummary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFarmerSummary))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkOverAll = New System.Windows.Forms.CheckBox()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.fraSMS = New System.Windows.Forms.Panel()
        Me.lblSMS = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.lblDefine = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdWhatsapp = New System.Windows.Forms.Button()
        Me.cmdSendSMS = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.chkZero = New System.Windows.Forms.CheckBox()
        Me.chkCr = New System.Windows.Forms.CheckBox()
        Me.chkDr = New System.Windows.Forms.CheckBox()
        Me.optSale = New System.Windows.Forms.RadioButton()
        Me.optPurchase = New System.Windows.Forms.RadioButton()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.cmdPrintDetail = New System.Windows.Forms.Button()
        Me.cmdPrintSummary = New System.Windows.Forms.Button()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblBalanceAmtName = New System.Windows.Forms.Label()
        Me.lblCommissionName = New System.Windows.Forms.Label()
        Me.lblAdvanceName = New System.Windows.Forms.Label()
        Me.lblMilkAmtName = New System.Windows.Forms.Label()
        Me.lblMilkLtr = New System.Windows.Forms.Label()
        Me.lblOpBalance = New System.Windows.Forms.Label()
        Me.txtV6 = New System.Windows.Forms.TextBox()
        Me.txtV5 = New System.Windows.Forms.TextBox()
        Me.txtV4 = New System.Windows.Forms.TextBox()
        Me.txtV3 = New System.Windows.Forms.TextBox()
        Me.txtV2 = New System.Windows.Forms.TextBox()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.cmdPrintLedger = New System.Windows.Forms.Button()
        Me.cmdPrintPassBook = New System.Windows.Forms.Button()
        Me.cmdPrintSlips = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.fraSMS.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkOverAll)
        Me.Panel1.Controls.Add(Me.chkSelectAll)
        Me.Panel1.Controls.Add(Me.fraSMS)
        Me.Panel1.Controls.Add(Me.chkZero)
        Me.Panel1.Controls.Add(Me.chkCr)
        Me.Panel1.Controls.Add(Me.chkDr)
        Me.Panel1.Controls.Add(Me.optSale)
        Me.Panel1.Controls.Add(Me.optPurchase)
        Me.Panel1.Controls.Add(Me.cmdSMS)
        Me.Panel1.Controls.Add(Me.cmdPrintDetail)
        Me.Panel1.Controls.Add(Me.cmdPrintSummary)
        Me.Panel1.Controls.Add(Me.Lv1)
        Me.Panel1.Controls.Add(Me.lblToDate)
        Me.Panel1.Controls.Add(Me.lblFromDate)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdOK)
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
        'chkOverAll
        '
        Me.chkOverAll.AutoSize = True
        Me.chkOverAll.Checked = True
        Me.chkOverAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverAll.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOverAll.Location = New System.Drawing.Point(327, 2)
        Me.chkOverAll.Name = "chkOverAll"
        Me.chkOverAll.Size = New System.Drawing.Size(150, 19)
        Me.chkOverAll.TabIndex = 48
        Me.chkOverAll.Text = "Overall Balance Report"
        Me.chkOverAll.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Checked = True
        Me.chkSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelectAll.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Location = New System.Drawing.Point(78, 66)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(76, 19)
        Me.chkSelectAll.TabIndex = 37
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'fraSMS
        '
        Me.fraSMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraSMS.Controls.Add(Me.lblSMS)
        Me.fraSMS.Controls.Add(Me.lblLength)
        Me.fraSMS.Controls.Add(Me.lblSelect)
        Me.fraSMS.Controls.Add(Me.lblDefine)
        Me.fraSMS.Controls.Add(Me.Label5)
        Me.fraSMS.Controls.Add(Me.cmdWhatsapp)
        Me.fraSMS.Controls.Add(Me.cmdSendSMS)
        Me.fraSMS.Controls.Add(Me.Label4)
        Me.fraSMS.Controls.Add(Me.Label3)
        Me.fraSMS.Controls.Add(Me.Label2)
        Me.fraSMS.Controls.Add(Me.txtMessage)
        Me.fraSMS.Controls.Add(Me.lblClose)
        Me.fraSMS.Location = New System.Drawing.Point(193, 153)
        Me.fraSMS.Name = "fraSMS"
        Me.fraSMS.Size = New System.Drawing.Size(673, 209)
        Me.fraSMS.TabIndex = 36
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(7, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(470, 18)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "To Enable sending SMS, make sure you have correctly entered SMS API in Options"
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(501, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 14)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "No. of SMS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(501, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 14)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Total Characters"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(262, 18)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Send this message to the selected customers"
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
        Me.lblClose.Text = "                                                    SEND SELECTED SMS TO FARMER" &
    "                                            X"
        '
        'chkZero
        '
        Me.chkZero.AutoSize = True
        Me.chkZero.Checked = True
        Me.chkZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZero.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkZero.Location = New System.Drawing.Point(873, 5)
        Me.chkZero.Name = "chkZero"
        Me.chkZero.Size = New System.Drawing.Size(95, 19)
        Me.chkZero.TabIndex = 35
        Me.chkZero.Text = "Zero Balance"
        Me.chkZero.UseVisualStyleBackColor = True
        '
        'chkCr
        '
        Me.chkCr.AutoSize = True
        Me.chkCr.Checked = True
        Me.chkCr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCr.Location = New System.Drawing.Point(769, 5)
        Me.chkCr.Name = "chkCr"
        Me.chkCr.Size = New System.Drawing.Size(84, 19)
        Me.chkCr.TabIndex = 34
        Me.chkCr.Text = "Cr. Balance"
        Me.chkCr.UseVisualStyleBackColor = True
        '
        'chkDr
        '
        Me.chkDr.AutoSize = True
        Me.chkDr.Checked = True
        Me.chkDr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDr.Location = New System.Drawing.Point(670, 5)
        Me.chkDr.Name = "chkDr"
        Me.chkDr.Size = New System.Drawing.Size(85, 19)
        Me.chkDr.TabIndex = 33
        Me.chkDr.Text = "Dr. Balance"
        Me.chkDr.UseVisualStyleBackColor = True
        '
        'optSale
        '
        Me.optSale.AutoSize = True
        Me.optSale.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSale.Location = New System.Drawing.Point(585, 3)
        Me.optSale.Name = "optSale"
        Me.optSale.Size = New System.Drawing.Size(47, 19)
        Me.optSale.TabIndex = 32
        Me.optSale.Text = "Sale"
        Me.optSale.UseVisualStyleBackColor = True
        '
        'optPurchase
        '
        Me.optPurchase.AutoSize = True
        Me.optPurchase.Checked = True
        Me.optPurchase.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPurchase.Location = New System.Drawing.Point(488, 3)
        Me.optPurchase.Name = "optPurchase"
        Me.optPurchase.Size = New System.Drawing.Size(74, 19)
        Me.optPurchase.TabIndex = 31
        Me.optPurchase.TabStop = True
        Me.optPurchase.Text = "Purchase"
        Me.optPurchase.UseVisualStyleBackColor = True
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = System.Drawing.Color.Purple
        Me.cmdSMS.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSMS.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSMS.ForeColor = System.Drawing.Color.White
        Me.cmdSMS.Location = New System.Drawing.Point(857, 31)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(86, 32)
        Me.cmdSMS.TabIndex = 30
        Me.cmdSMS.Text = "&SMS"
        Me.cmdSMS.UseVisualStyleBackColor = False
        '
        'cmdPrintDetail
        '
        Me.cmdPrintDetail.BackColor = System.Drawing.Color.Olive
        Me.cmdPrintDetail.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrintDetail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintDetail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintDetail.ForeColor = System.Drawing.Color.White
        Me.cmdPrintDetail.Location = New System.Drawing.Point(758, 31)
        Me.cmdPrintDetail.Name = "cmdPrintDetail"
        Me.cmdPrintDetail.Size = New System.Drawing.Size(93, 32)
        Me.cmdPrintDetail.TabIndex = 29
        Me.cmdPrintDetail.Text = "&Details"
        Me.cmdPrintDetail.UseVisualStyleBackColor = False
        '
        'cmdPrintSummary
        '
        Me.cmdPrintSummary.BackColor = System.Drawing.Color.Teal
        Me.cmdPrintSummary.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrintSummary.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintSummary.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintSummary.ForeColor = System.Drawing.Color.White
        Me.cmdPrintSummary.Location = New System.Drawing.Point(659, 31)
        Me.cmdPrintSummary.Name = "cmdPrintSummary"
        Me.cmdPrintSummary.Size = New System.Drawing.Size(93, 32)
        Me.cmdPrintSummary.TabIndex = 28
        Me.cmdPrintSummary.Text = "&Summary"
        Me.cmdPrintSummary.UseVisualStyleBackColor = False
        '
        'Lv1
        '
        Me.Lv1.CheckBoxes = True
        Me.Lv1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.Location = New System.Drawing.Point(12, 86)
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(1020, 414)
        Me.Lv1.TabIndex = 3
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(404, 20)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(51, 13)
        Me.lblToDate.TabIndex = 27
        Me.lblToDate.Text = "To Date"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(255, 20)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(66, 13)
        Me.lblFromDate.TabIndex = 26
        Me.lblFromDate.Text = "From Date"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(949, 31)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(83, 32)
        Me.cmdClose.TabIndex = 9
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
        Me.cmdPrint.Location = New System.Drawing.Point(585, 31)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(68, 32)
        Me.cmdPrint.TabIndex = 8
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
        Me.cmdOK.Location = New System.Drawing.Point(521, 31)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(58, 32)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'dtpToDate
        '
        Me.dtpToDate.CalendarFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpToDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(361, 37)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(145, 26)
        Me.dtpToDate.TabIndex = 1
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpFromDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(220, 37)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(135, 26)
        Me.dtpFromDate.TabIndex = 0
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.White
        Me.lblHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHeader.Font = New System.Drawing.Font("Franklin Gothic Heavy", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeader.Location = New System.Drawing.Point(64, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(130, 30)
        Me.lblHeader.TabIndex = 5
        Me.lblHeader.Text = "SUMMARY"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1044, 503)
        Me.ShapeContainer1.TabIndex = 6
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 73
        Me.LineShape3.X2 = 196
        Me.LineShape3.Y1 = 58
        Me.LineShape3.Y2 = 58
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 73
        Me.LineShape1.X2 = 196
        Me.LineShape1.Y1 = 50
        Me.LineShape1.Y2 = 50
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 73
        Me.LineShape2.X2 = 196
        Me.LineShape2.Y1 = 42
        Me.LineShape2.Y2 = 42
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblBalanceAmtName)
        Me.Panel2.Controls.Add(Me.lblCommissionName)
        Me.Panel2.Controls.Add(Me.lblAdvanceName)
        Me.Panel2.Controls.Add(Me.lblMilkAmtName)
        Me.Panel2.Controls.Add(Me.lblMilkLtr)
        Me.Panel2.Controls.Add(Me.lblOpBalance)
        Me.Panel2.Controls.Add(Me.txtV6)
        Me.Panel2.Controls.Add(Me.txtV5)
        Me.Panel2.Controls.Add(Me.txtV4)
        Me.Panel2.Controls.Add(Me.txtV3)
        Me.Panel2.Controls.Add(Me.txtV2)
        Me.Panel2.Controls.Add(Me.txtV1)
        Me.Panel2.Location = New System.Drawing.Point(381, 509)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(663, 50)
        Me.Panel2.TabIndex = 44
        '
        'lblBalanceAmtName
        '
        Me.lblBalanceAmtName.AutoSize = True
        Me.lblBalanceAmtName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceAmtName.ForeColor = System.Drawing.Color.Black
        Me.lblBalanceAmtName.Location = New System.Drawing.Point(566, 3)
        Me.lblBalanceAmtName.Name = "lblBalanceAmtName"
        Me.lblBalanceAmtName.Size = New System.Drawing.Size(75, 15)
        Me.lblBalanceAmtName.TabIndex = 29
        Me.lblBalanceAmtName.Text = "Balance Amt"
        '
        'lblCommissionName
        '
        Me.lblCommissionName.AutoSize = True
        Me.lblCommissionName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommissionName.ForeColor = System.Drawing.Color.Black
        Me.lblCommissionName.Location = New System.Drawing.Point(452, 3)
        Me.lblCommissionName.Name = "lblCommissionName"
        Me.lblCommissionName.Size = New System.Drawing.Size(73, 15)
        Me.lblCommissionName.TabIndex = 28
        Me.lblCommissionName.Text = "Commission"
        '
        'lblAdvanceName
        '
        Me.lblAdvanceName.AutoSize = True
        Me.lblAdvanceName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvanceName.ForeColor = System.Drawing.Color.Black
        Me.lblAdvanceName.Location = New System.Drawing.Point(352, 3)
        Me.lblAdvanceName.Name = "lblAdvanceName"
        Me.lblAdvanceName.Size = New System.Drawing.Size(53, 15)
        Me.lblAdvanceName.TabIndex = 27
        Me.lblAdvanceName.Text = "Advance"
        '
        'lblMilkAmtName
        '
        Me.lblMilkAmtName.AutoSize = True
        Me.lblMilkAmtName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilkAmtName.ForeColor = System.Drawing.Color.Black
        Me.lblMilkAmtName.Location = New System.Drawing.Point(243, 3)
        Me.lblMilkAmtName.Name = "lblMilkAmtName"
        Me.lblMilkAmtName.Size = New System.Drawing.Size(57, 15)
        Me.lblMilkAmtName.TabIndex = 26
        Me.lblMilkAmtName.Text = "Milk Amt"
        '
        'lblMilkLtr
        '
        Me.lblMilkLtr.AutoSize = True
        Me.lblMilkLtr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilkLtr.ForeColor = System.Drawing.Color.Black
        Me.lblMilkLtr.Location = New System.Drawing.Point(138, 3)
        Me.lblMilkLtr.Name = "lblMilkLtr"
        Me.lblMilkLtr.Size = New System.Drawing.Size(54, 15)
        Me.lblMilkLtr.TabIndex = 25
        Me.lblMilkLtr.Text = "Milk Ltrs"
        '
        'lblOpBalance
        '
        Me.lblOpBalance.AutoSize = True
        Me.lblOpBalance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpBalance.ForeColor = System.Drawing.Color.Black
        Me.lblOpBalance.Location = New System.Drawing.Point(19, 3)
        Me.lblOpBalance.Name = "lblOpBalance"
        Me.lblOpBalance.Size = New System.Drawing.Size(70, 15)
        Me.lblOpBalance.TabIndex = 24
        Me.lblOpBalance.Text = "Op. Balance"
        '
        'txtV6
        '
        Me.txtV6.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV6.Location = New System.Drawing.Point(543, 18)
        Me.txtV6.Name = "txtV6"
        Me.txtV6.Size = New System.Drawing.Size(108, 27)
        Me.txtV6.TabIndex = 20
        Me.txtV6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV5
        '
        Me.txtV5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV5.Location = New System.Drawing.Point(435, 18)
        Me.txtV5.Name = "txtV5"
        Me.txtV5.Size = New System.Drawing.Size(108, 27)
        Me.txtV5.TabIndex = 19
        Me.txtV5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'txtV3
        '
        Me.txtV3.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV3.Location = New System.Drawing.Point(219, 18)
        Me.txtV3.Name = "txtV3"
        Me.txtV3.Size = New System.Drawing.Size(108, 27)
        Me.txtV3.TabIndex = 17
        Me.txtV3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV2
        '
        Me.txtV2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV2.Location = New System.Drawing.Point(111, 18)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.Size = New System.Drawing.Size(108, 27)
        Me.txtV2.TabIndex = 16
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV1
        '
        Me.txtV1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(3, 18)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.Size = New System.Drawing.Size(108, 27)
        Me.txtV1.TabIndex = 15
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPrintLedger
        '
        Me.cmdPrintLedger.BackColor = System.Drawing.Color.DarkCyan
        Me.cmdPrintLedger.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrintLedger.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintLedger.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintLedger.ForeColor = System.Drawing.Color.White
        Me.cmdPrintLedger.Location = New System.Drawing.Point(12, 509)
        Me.cmdPrintLedger.Name = "cmdPrintLedger"
        Me.cmdPrintLedger.Size = New System.Drawing.Size(116, 41)
        Me.cmdPrintLedger.TabIndex = 45
        Me.cmdPrintLedger.Text = "&Print Ledger"
        Me.cmdPrintLedger.UseVisualStyleBackColor = False
        '
        'cmdPrintPassBook
        '
        Me.cmdPrintPassBook.BackColor = System.Drawing.Color.DarkCyan
        Me.cmdPrintPassBook.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrintPassBook.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintPassBook.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintPassBook.ForeColor = System.Drawing.Color.White
        Me.cmdPrintPassBook.Location = New System.Drawing.Point(134, 509)
        Me.cmdPrintPassBook.Name = "cmdPrintPassBook"
        Me.cmdPrintPassBook.Size = New System.Drawing.Size(135, 41)
        Me.cmdPrintPassBook.TabIndex = 46
        Me.cmdPrintPassBook.Text = "&Print Pass Books"
        Me.cmdPrintPassBook.UseVisualStyleBackColor = False
        '
        'cmdPrintSlips
        '
        Me.cmdPrintSlips.BackColor = System.Drawing.Color.DarkCyan
        Me.cmdPrintSlips.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrintSlips.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintSlips.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintSlips.ForeColor = System.Drawing.Color.White
        Me.cmdPrintSlips.Location = New System.Drawing.Point(275, 509)
        Me.cmdPrintSlips.Name = "cmdPrintSlips"
        Me.cmdPrintSlips.Size = New System.Drawing.Size(100, 41)
        Me.cmdPrintSlips.TabIndex = 47
        Me.cmdPrintSlips.Text = "&Print Slips"
        Me.cmdPrintSlips.UseVisualStyleBackColor = False
        '
        'frmFarmerSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1031, 562)
        Me.Controls.Add(Me.cmdPrintSlips)
        Me.Controls.Add(Me.cmdPrintPassBook)
        Me.Controls.Add(Me.cmdPrintLedger)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmFarmerSummary"
        Me.Text = "frmFarmerSummary"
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
    Friend WithEvents Lv1 As System.Windows.Forms.ListView
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents cmdPrintDetail As System.Windows.Forms.Button
    Friend WithEvents cmdPrintSummary As System.Windows.Forms.Button
    Friend WithEvents optPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents optSale As System.Windows.Forms.RadioButton
    Friend WithEvents chkZero As System.Windows.Forms.CheckBox
    Friend WithEvents chkCr As System.Windows.Forms.CheckBox
    Friend WithEvents chkDr As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblBalanceAmtName As System.Windows.Forms.Label
    Friend WithEvents lblCommissionName As System.Windows.Forms.Label
    Friend WithEvents lblAdvanceName As System.Windows.Forms.Label
    Friend WithEvents lblMilkAmtName As System.Windows.Forms.Label
    Friend WithEvents lblMilkLtr As System.Windows.Forms.Label
    Friend WithEvents lblOpBalance As System.Windows.Forms.Label
    Friend WithEvents txtV6 As System.Windows.Forms.TextBox
    Friend WithEvents txtV5 As System.Windows.Forms.TextBox
    Friend WithEvents txtV4 As System.Windows.Forms.TextBox
    Friend WithEvents txtV3 As System.Windows.Forms.TextBox
    Friend WithEvents txtV2 As System.Windows.Forms.TextBox
    Friend WithEvents txtV1 As System.Windows.Forms.TextBox
    Friend WithEvents fraSMS As System.Windows.Forms.Panel
    Friend WithEvents lblSMS As System.Windows.Forms.Label
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblDefine As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdWhatsapp As System.Windows.Forms.Button
    Friend WithEvents cmdSendSMS As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents cmdPrintLedger As System.Windows.Forms.Button
    Friend WithEvents cmdPrintPassBook As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverAll As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrintSlips As System.Windows.Forms.Button
End Class
